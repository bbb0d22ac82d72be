' Defines two workflow activities for the batch template add form, both typed on
' BatchTemplateAddFormData. BatchTemplateAddFormLoad asks the web API client for initial form data
' without any context record, and BatchTemplateAddFormAssignValues writes bound workflow arguments
' onto a form data object field by field. Unlike the batch design form, this form takes no context
' record: the load ignores contextRecordId and the context record type is an empty string.
Imports System
Imports System.Activities

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports API = Eltelix.DorveTec.Platform.Catalog.WebApiClient

Namespace AddForms.BatchInstance
    ''' <summary>
    ''' Add dataform design for adding Batch Instances
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), _
     System.ComponentModel.DesignerAttribute(GetType(AddFormLoadDesigner)), _
     ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "BatchTemplateAddForm (Load)")>
    Public NotInheritable Class BatchTemplateAddFormLoad
        Inherits AddFormLoad(Of API.AddForms.BatchInstance.BatchTemplateAddFormData)

        ''' <summary>
        ''' LoadData receives only the provider; context and contextRecordId are accepted to satisfy
        ''' the override signature but are not passed on, so any record id the workflow supplies has
        ''' no effect on the loaded data.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As API.AddForms.BatchInstance.BatchTemplateAddFormData
            Return API.AddForms.BatchInstance.BatchTemplateAddForm.LoadData(provider)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Batch Template Add Form"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Add dataform design for adding Batch Instances"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Batch Instance"
            End Get
        End Property
        ''' <summary>
        ''' Empty string rather than a record type, matching a load that needs no context record;
        ''' BatchTemplateAddFormSave returns the same value.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ""
            End Get
        End Property

    End Class

    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BatchTemplateAddForm (Assign Values)"), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class BatchTemplateAddFormAssignValues
        Inherits FormDataAssignValues(Of API.AddForms.BatchInstance.BatchTemplateAddFormData)

        ''' <summary>
        ''' Fifteen arguments, one per form data field a workflow can set; leaving any of them
        ''' unbound keeps that field's current value in the form data.
        ''' </summary>
        Property NAME As InArgument(Of String)
        Property DESCRIPTION As InArgument(Of String)
        Property BATCHWORKFLOWID As InArgument(Of System.Nullable(Of System.Guid))
        Property NUMBERINGSCHEMEID As InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' The flag arguments are Nullable Boolean, so a bound expression can supply True, False or
        ''' Nothing rather than being forced to a default.
        ''' </summary>
        Property AUTOSAVEONROWCHANGE As InArgument(Of System.Nullable(Of Boolean))
        Property CREATEEXCEPTIONBATCH As InArgument(Of System.Nullable(Of Boolean))
        Property PURGEBATCH As InArgument(Of System.Nullable(Of Boolean))
        Property CHECKFORDUPLICATERECORDS As InArgument(Of System.Nullable(Of Boolean))
        Property VALIDATEBATCH As InArgument(Of System.Nullable(Of Boolean))
        Property CREATECONTROLREPORT As InArgument(Of System.Nullable(Of Boolean))
        Property BATCHTYPECATALOGID As InArgument(Of System.Nullable(Of System.Guid))
        Property IMPORTONLY As InArgument(Of System.Nullable(Of Boolean))
        ''' <summary>
        ''' TEMPLATEUSECODE is typed on the form data's own enumeration and is not Nullable, so when
        ''' bound it always yields a value of that enumeration type, never Nothing.
        ''' </summary>
        Property TEMPLATEUSECODE As InArgument(Of API.AddForms.BatchInstance.BatchTemplateAddFormData.TEMPLATEUSECODEVALUES)
        Property BATCHFIELDS As InArgument(Of String)
        Property SITEID As InArgument(Of System.Nullable(Of System.Guid))

        ''' <summary>
        ''' Each field is written only when its argument has an Expression, so an unbound argument
        ''' never overwrites data already in fd. For example, binding only VALIDATEBATCH to False
        ''' and SITEID to a Guid changes those two fields and leaves the other thirteen as they
        ''' were.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As API.AddForms.BatchInstance.BatchTemplateAddFormData)
            If (Me.NAME.Expression IsNot Nothing) Then
                fd.NAME = Me.NAME.Get(context)
            End If
            If (Me.DESCRIPTION.Expression IsNot Nothing) Then
                fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
            End If
            If (Me.BATCHWORKFLOWID.Expression IsNot Nothing) Then
                fd.BATCHWORKFLOWID = Me.BATCHWORKFLOWID.Get(context)
            End If
            If (Me.NUMBERINGSCHEMEID.Expression IsNot Nothing) Then
                fd.NUMBERINGSCHEMEID = Me.NUMBERINGSCHEMEID.Get(context)
            End If
            If (Me.AUTOSAVEONROWCHANGE.Expression IsNot Nothing) Then
                fd.AUTOSAVEONROWCHANGE = Me.AUTOSAVEONROWCHANGE.Get(context)
            End If
            If (Me.CREATEEXCEPTIONBATCH.Expression IsNot Nothing) Then
                fd.CREATEEXCEPTIONBATCH = Me.CREATEEXCEPTIONBATCH.Get(context)
            End If
            If (Me.PURGEBATCH.Expression IsNot Nothing) Then
                fd.PURGEBATCH = Me.PURGEBATCH.Get(context)
            End If
            If (Me.CHECKFORDUPLICATERECORDS.Expression IsNot Nothing) Then
                fd.CHECKFORDUPLICATERECORDS = Me.CHECKFORDUPLICATERECORDS.Get(context)
            End If
            If (Me.VALIDATEBATCH.Expression IsNot Nothing) Then
                fd.VALIDATEBATCH = Me.VALIDATEBATCH.Get(context)
            End If
            If (Me.CREATECONTROLREPORT.Expression IsNot Nothing) Then
                fd.CREATECONTROLREPORT = Me.CREATECONTROLREPORT.Get(context)
            End If
            If (Me.BATCHTYPECATALOGID.Expression IsNot Nothing) Then
                fd.BATCHTYPECATALOGID = Me.BATCHTYPECATALOGID.Get(context)
            End If
            If (Me.IMPORTONLY.Expression IsNot Nothing) Then
                fd.IMPORTONLY = Me.IMPORTONLY.Get(context)
            End If
            ' The order of these blocks does not matter, since each writes a distinct field of fd
            ' and reads only its own argument.
            If (Me.TEMPLATEUSECODE.Expression IsNot Nothing) Then
                fd.TEMPLATEUSECODE = Me.TEMPLATEUSECODE.Get(context)
            End If
            If (Me.BATCHFIELDS.Expression IsNot Nothing) Then
                fd.BATCHFIELDS = Me.BATCHFIELDS.Get(context)
            End If
            If (Me.SITEID.Expression IsNot Nothing) Then
                fd.SITEID = Me.SITEID.Get(context)
            End If
        End Sub

    End Class

End Namespace
