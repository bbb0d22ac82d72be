' Defines three workflow activities around the batch design add form, all typed on the same
' BatchDesignAddFormData from the catalog web API client. BatchDesignAddFormLoad fetches form data
' for a context record, BatchDesignAddFormAssignValues copies bound workflow arguments onto a form
' data object, and BatchDesignAddForm carries both the load and the assignment in one activity.
' The base classes decide when each override runs; the overrides only fetch data or fill fields.
' Two of the classes report the same fixed catalog spec strings, so changing a spec string means
' changing it in both.
Imports System
Imports System.Activities

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports API = Eltelix.DorveTec.Platform.Catalog.WebApiClient

Namespace AddForms.BatchInstance
    ''' <summary>
    ''' Add dataform design for adding Batch Instances.  Replaced by Batch Template Add Form.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), _
     System.ComponentModel.DesignerAttribute(GetType(AddFormLoadDesigner)), _
     ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "BatchDesignAddForm (Load)")>
    Public NotInheritable Class BatchDesignAddFormLoad
        Inherits AddFormLoad(Of API.AddForms.BatchInstance.BatchDesignAddFormData)

        ''' <summary>
        ''' The contextRecordId string goes straight to LoadData, so its format is whatever the web
        ''' API client expects for a Batch Type Catalog record; the workflow context argument is not
        ''' used here.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As API.AddForms.BatchInstance.BatchDesignAddFormData
            Return API.AddForms.BatchInstance.BatchDesignAddForm.LoadData(provider, contextRecordId)
        End Function

        ''' <summary>
        ''' These four properties return constants describing the catalog spec this activity is tied
        ''' to; the same four values appear again in BatchDesignAddForm below.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Batch Design Add Form"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Add dataform template for adding Batch Instances. Replaced by Batch Template Add Form."
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Batch Instance"
            End Get
        End Property
        ''' <summary>
        ''' A context record type is named here, which fits a load that takes a contextRecordId; the
        ''' template form, by contrast, returns an empty string for this property.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return "Batch Type Catalog"
            End Get
        End Property

    End Class

    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BatchDesignAddForm (Assign Values)"), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class BatchDesignAddFormAssignValues
        Inherits FormDataAssignValues(Of API.AddForms.BatchInstance.BatchDesignAddFormData)

        ''' <summary>
        ''' Each argument mirrors one field of the form data; the Guid arguments are Nullable so a
        ''' workflow can pass Nothing as well as a Guid.
        ''' </summary>
        Property NAME As InArgument(Of String)
        Property DESCRIPTION As InArgument(Of String)
        Property BATCHFIELDS As InArgument(Of String)
        Property BATCHWORKFLOWID As InArgument(Of System.Nullable(Of System.Guid))
        Property SITEID As InArgument(Of System.Nullable(Of System.Guid))

        ''' <summary>
        ''' A field is copied only when its argument is bound to an expression, so unbound arguments
        ''' leave the existing value in fd untouched. For example, with just NAME and SITEID bound,
        ''' only those two fields change, and DESCRIPTION, BATCHFIELDS and BATCHWORKFLOWID keep what
        ''' fd already held. A bound expression that evaluates to Nothing still overwrites its
        ''' field.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As API.AddForms.BatchInstance.BatchDesignAddFormData)
            If (Me.NAME.Expression IsNot Nothing) Then
                fd.NAME = Me.NAME.Get(context)
            End If
            If (Me.DESCRIPTION.Expression IsNot Nothing) Then
                fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
            End If
            If (Me.BATCHFIELDS.Expression IsNot Nothing) Then
                fd.BATCHFIELDS = Me.BATCHFIELDS.Get(context)
            End If
            If (Me.BATCHWORKFLOWID.Expression IsNot Nothing) Then
                fd.BATCHWORKFLOWID = Me.BATCHWORKFLOWID.Get(context)
            End If
            If (Me.SITEID.Expression IsNot Nothing) Then
                fd.SITEID = Me.SITEID.Get(context)
            End If
        End Sub

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     System.ComponentModel.DesignerAttribute(GetType(AddFormDesigner)), _
     ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchDesignAddForm")>
    Public NotInheritable Class BatchDesignAddForm
        Inherits AddForm(Of API.AddForms.BatchInstance.BatchDesignAddFormData)

        ''' <summary>
        ''' Same five arguments as BatchDesignAddFormAssignValues; a field added to one class needs
        ''' adding to the other to keep the two activities consistent.
        ''' </summary>
        Property NAME As InArgument(Of String)
        Property DESCRIPTION As InArgument(Of String)
        Property BATCHFIELDS As InArgument(Of String)
        Property BATCHWORKFLOWID As InArgument(Of System.Nullable(Of System.Guid))
        Property SITEID As InArgument(Of System.Nullable(Of System.Guid))

        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As API.AddForms.BatchInstance.BatchDesignAddFormData)
            If (Me.NAME.Expression IsNot Nothing) Then
                fd.NAME = Me.NAME.Get(context)
            End If
            If (Me.DESCRIPTION.Expression IsNot Nothing) Then
                fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
            End If
            If (Me.BATCHFIELDS.Expression IsNot Nothing) Then
                fd.BATCHFIELDS = Me.BATCHFIELDS.Get(context)
            End If
            If (Me.BATCHWORKFLOWID.Expression IsNot Nothing) Then
                fd.BATCHWORKFLOWID = Me.BATCHWORKFLOWID.Get(context)
            End If
            If (Me.SITEID.Expression IsNot Nothing) Then
                fd.SITEID = Me.SITEID.Get(context)
            End If
        End Sub

        ''' <summary>
        ''' Same load call as BatchDesignAddFormLoad, so this activity supplies both the load hook
        ''' and the assignment hook to its AddForm base.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As API.AddForms.BatchInstance.BatchDesignAddFormData
            Return API.AddForms.BatchInstance.BatchDesignAddForm.LoadData(provider, contextRecordId)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Batch Design Add Form"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Add dataform template for adding Batch Instances. Replaced by Batch Template Add Form."
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Batch Instance"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return "Batch Type Catalog"
            End Get
        End Property

    End Class

End Namespace
