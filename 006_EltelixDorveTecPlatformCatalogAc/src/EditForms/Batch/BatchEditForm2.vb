' Exposes the second batch header edit form to workflows through three activities that share
' BatchEditForm2Data. The save activity carries only catalog metadata, the load activity gets the
' data for a record ID through the client's LoadData, and the assign-values activity copies bound
' workflow arguments onto the data. The fields are those of the first batch header form plus
' AUTOSAVEONROWCHANGE. Unlike the other two batch form files, no single activity here both loads
' and assigns.
Option Explicit On
Option Strict On

Imports System.Activities
Imports System.ComponentModel


Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch

Namespace EditForms.Batch

    ''' <summary>
    ''' The save activity has no logic beyond its catalog strings, so saving of BatchEditForm2Data
    ''' comes from the EditFormSave base class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchEditForm2 (Save)")> _
    <Designer(GetType(EditFormSaveDesigner))> _
    Public NotInheritable Class BatchEditForm2Save
        Inherits EditFormSave(Of BatchEditForm2Data)
        ''' <summary>
        ''' The friendly name of the catalog spec
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                ' This name is repeated in all three classes of this file and differs from the
                ' first header form's name only by the trailing 2.
                Return "Batch Edit Form 2"
            End Get
        End Property
        ''' <summary>
        ''' Gets the description
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Edit dataform template for editing a batch header. Replaced by Batch Properties Edit Data Form."
            End Get
        End Property
        ''' <summary>
        ''' Returns the CatalogItemType
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                ' This is the same record type as in the other batch forms.
                Return "Batch"
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "BatchEditForm2 (Load)")> _
    <Designer(GetType(EditFormLoadDesigner))> _
    Public NotInheritable Class BatchEditForm2Load
        Inherits EditFormLoad(Of BatchEditForm2Data)

        ''' <summary>
        ''' Provider and record ID go through unchanged, the context argument is unused, and nothing
        ''' is validated here, so a bad record ID is reported only by LoadData.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As BatchEditForm2Data
            ' The activity class of the same name in this namespace would capture the short name,
            ' so the client class is named in full.
            Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch.BatchEditForm2.LoadData(provider, recordId)
        End Function

        ''' <summary>
        ''' The friendly name of the catalog spec
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Batch Edit Form 2"
            End Get
        End Property
        ''' <summary>
        ''' Gets the description
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Edit dataform template for editing a batch header. Replaced by Batch Properties Edit Data Form."
            End Get
        End Property
        ''' <summary>
        ''' Returns the CatalogItemType
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Batch"
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BatchEditForm2 (Assign Values)")> _
    Public NotInheritable Class BatchEditForm2AssignValues
        Inherits FormDataAssignValues(Of BatchEditForm2Data)

        ''' <summary>
        ''' Argument names pair with BatchEditForm2Data fields of the same name, and the assignment
        ''' method depends on that pairing.
        ''' </summary>
        Public Property BATCHNUMBER As InArgument(Of String)
        Public Property DESCRIPTION As InArgument(Of String)
        Public Property OWNERID As InArgument(Of Guid?)
        Public Property PROJECTEDNUMBEROFRECORDS As InArgument(Of Integer?)
        Public Property PROJECTEDTOTALAMOUNT As InArgument(Of Decimal?)
        ''' <summary>
        ''' This is the one field this form has beyond the first batch header form. It is nullable
        ''' like the others, so a bound expression that yields Nothing clears it.
        ''' </summary>
        Public Property AUTOSAVEONROWCHANGE As InArgument(Of Boolean?)

        ''' <summary>
        ''' Writes only the bound arguments. For example, if AUTOSAVEONROWCHANGE alone is bound, to
        ''' False, then fd.AUTOSAVEONROWCHANGE becomes False and the five header fields keep
        ''' whatever fd already held.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As BatchEditForm2Data)
            If BATCHNUMBER.Expression IsNot Nothing Then fd.BATCHNUMBER = BATCHNUMBER.Get(context)
            If DESCRIPTION.Expression IsNot Nothing Then fd.DESCRIPTION = DESCRIPTION.Get(context)
            If OWNERID.Expression IsNot Nothing Then fd.OWNERID = OWNERID.Get(context)
            If PROJECTEDNUMBEROFRECORDS.Expression IsNot Nothing Then fd.PROJECTEDNUMBEROFRECORDS = PROJECTEDNUMBEROFRECORDS.Get(context)
            If PROJECTEDTOTALAMOUNT.Expression IsNot Nothing Then fd.PROJECTEDTOTALAMOUNT = PROJECTEDTOTALAMOUNT.Get(context)
            If AUTOSAVEONROWCHANGE.Expression IsNot Nothing Then fd.AUTOSAVEONROWCHANGE = AUTOSAVEONROWCHANGE.Get(context)

        End Sub
    End Class


End Namespace
