' Workflow activity that loads the SQL job schedule rows for one business process. The
' DataListLoad base calls GetDataListRows with a provider and an activity context. The override
' reads the business process id from ContextRecordId, passes it with the provider to
' BusinessProcessJobScheduleList.GetRows, and returns that array directly. The name, description
' and context record type are fixed strings that only describe the activity.
Imports System.Activities
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.BusinessProcess

Namespace DataLists.BusinessProcess

<ComponentModel.Designer(GetType(DataListLoadDesigner)), _
ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
"Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "BusinessProcessJobScheduleList (Load)"), GeneratedCode("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class BusinessProcessJobScheduleListLoad
  Inherits DataListLoad(Of BusinessProcessJobScheduleListRow)

  Public Property ContextRecordId As InArgument(Of String)

  Protected Overrides Function GetDataListRows( _
              ByVal provider As DorveTecWebServiceProvider, _
              ByVal activityContext As CodeActivityContext _
            ) As BusinessProcessJobScheduleListRow()

    ' There is no empty-string check; the id goes to the client exactly as the workflow supplied
    ' it.
    Dim _ContextRecordId As String = ContextRecordId.Get(activityContext)

    Dim result As BusinessProcessJobScheduleListRow() = _
      BusinessProcessJobScheduleList.GetRows(provider, _ContextRecordId)

    Return result

  End Function

  Public Overrides ReadOnly Property CatalogSpecName() As String
    Get
      Return "Business Process Job Schedule List"
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecDescription() As String
    Get
      Return "Displays a list of SQL job schedules for a given business process."
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
    Get
      Return "Business Process"
    End Get
  End Property

End Class

End Namespace
