' Wraps only the load step of the constituent batch row add form as a workflow activity.
' ExecuteDataFormLoad hands the provider and context record ID to the web API client's LoadData
' and returns its ConstituentBatchRowAddFormData unchanged. The catalog properties list the
' activity with Batch as its context record type, and the matching save activity is declared
' separately.
Imports System.Activities
Imports System.ComponentModel

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow


Namespace AddForms.ConstituentBatchRow

    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", _
        "ConstituentBatchRowAddForm (Load)")> _
    <Designer(GetType(AddFormLoadDesigner))> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
    Public NotInheritable Class ConstituentBatchRowAddFormLoad
        Inherits AddFormLoad(Of ConstituentBatchRowAddFormData)


        ''' <summary>
        ''' The activity context is not used, and any error or Nothing from LoadData reaches the
        ''' caller as it is.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As ConstituentBatchRowAddFormData
            Dim r As ConstituentBatchRowAddFormData
            ' The Global prefix pins the lookup to the client namespace, whatever types this
            ' project's own AddForms.ConstituentBatchRow namespace declares.
            r = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm.LoadData(provider, contextRecordId)
            Return r
        End Function


        ' CatalogItem overridables.
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Batch Row Add Form"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Add Dataform template for Constituent batch records."
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Constituent Batch Row"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Batch"
            End Get
        End Property
    End Class
End Namespace
