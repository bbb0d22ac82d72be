' Activity that lists the shell tasks that use a given business process. DataListLoad calls
' GetDataListRows with a provider and an activity context. The override pulls the business process
' id from ContextRecordId, passes it with the provider to
' BusinessProcessTaskReferencesList.GetRows, and returns that array unchanged. It matches the page
' references loader and differs only in the client list it calls and in its descriptive strings.
Imports System.Activities
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.BusinessProcess

Namespace DataLists.BusinessProcess

<ComponentModel.Designer(GetType(DataListLoadDesigner)), _
ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
"Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "BusinessProcessTaskReferencesList (Load)"), GeneratedCode("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class BusinessProcessTaskReferencesListLoad
  Inherits DataListLoad(Of BusinessProcessTaskReferencesListRow)

  Public Property ContextRecordId As InArgument(Of String)

  Protected Overrides Function GetDataListRows( _
              ByVal provider As DorveTecWebServiceProvider, _
              ByVal activityContext As CodeActivityContext _
            ) As BusinessProcessTaskReferencesListRow()

    ' The value is read for this execution only; nothing is cached on the instance between runs.
    Dim _ContextRecordId As String = ContextRecordId.Get(activityContext)

    Dim result As BusinessProcessTaskReferencesListRow() = _
      BusinessProcessTaskReferencesList.GetRows(provider, _ContextRecordId)

    Return result

  End Function

  Public Overrides ReadOnly Property CatalogSpecName() As String
    Get
      Return "Business Process Task References List"
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecDescription() As String
    Get
      Return "Displays information about the shell tasks that use the given business process."
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
    Get
      Return "Business Process"
    End Get
  End Property

End Class

End Namespace
