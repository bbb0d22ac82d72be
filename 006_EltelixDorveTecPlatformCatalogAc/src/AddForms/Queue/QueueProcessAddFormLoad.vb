' Standalone load step for the queue process add form. It fetches the initial form data through
' the web API client and returns it to the workflow, while assigning values and saving are done by
' separate activities. The load call and the catalog spec strings are the same as those in
' QueueProcessAddForm, so the two classes describe the same form.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Queue
Imports System.ComponentModel
Imports System.CodeDom.Compiler
Imports System.Activities

Namespace AddForms.Queue

    ''' <summary>
    ''' Loads the add form data for a queue process.
    ''' </summary>
    <Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoadDesigner))> _
    <CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.4.02.0"), _
    Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "QueueProcessAddForm (Load)")> _
    Public NotInheritable Class QueueProcessAddFormLoad
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoad(Of QueueProcessAddFormData)

        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As QueueProcessAddFormData

            ' Only the provider is passed on. The context and contextRecordId arguments are not
            ' read, matching the empty context record type below.
            Dim fd As QueueProcessAddFormData = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Queue.QueueProcessAddForm.LoadData(provider)

            Return fd

        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Queue Process Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Adds a queue process."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Queue"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                ' An empty string means there is no context record type. Changing it here but not
                ' in the other queue process classes would make them describe the form
                ' differently.
                Return ""
            End Get
        End Property
    End Class

End Namespace
