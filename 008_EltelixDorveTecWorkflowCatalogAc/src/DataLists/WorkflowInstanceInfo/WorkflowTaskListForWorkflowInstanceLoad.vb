' Runs the list of workflow tasks for one workflow instance from inside a workflow. The
' DataListLoad base calls GetDataListRows with a provider and the activity context. This class
' reads the instance ID and an optional filter object and passes them to
' WorkflowTaskListForWorkflowInstance.GetRows. The filter's type matches the one filled by
' WorkflowTaskListForWorkflowInstanceFilterAssignValues, so its include-completed flag can be set
' before this activity runs.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.DataLists.WorkflowInstanceInfo
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities

Namespace DataLists.WorkflowInstanceInfo
''' <summary>Returns all Workflow Tasks assigned as part of the Workflow Instance.</summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
<ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "WorkflowTaskListForWorkflowInstance (Load)")>                       _
<Designer(GetType(DataListLoadDesigner))>        _
Public NotInheritable Class WorkflowTaskListForWorkflowInstanceLoad
    Inherits DataListLoad(Of WorkflowTaskListForWorkflowInstanceRow)


    Public Property ContextRecordId As InArgument(Of String)

    ''' <summary>
    ''' The value is passed to GetRows exactly as evaluated, including Nothing. How a missing filter
    ''' is treated is left to GetRows.
    ''' </summary>
    Public Property FilterData As InArgument(Of WorkflowTaskListForWorkflowInstanceFilterData)

    Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As WorkflowTaskListForWorkflowInstanceRow()
        Dim contextRecordIdValue As String = Me.ContextRecordId.Get(activityContext)
        Dim filterDataValue As WorkflowTaskListForWorkflowInstanceFilterData = Me.FilterData.Get(activityContext)
        ' The result array goes straight back to the base, with no null check, paging or sorting
        ' in this method.
        Dim dataListRows As WorkflowTaskListForWorkflowInstanceRow() = WorkflowTaskListForWorkflowInstance.GetRows(provider, contextRecordIdValue, filterDataValue)
        Return dataListRows
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Workflow Task List For Workflow Instance"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Returns all Workflow Tasks assigned as part of the Workflow Instance."
        End Get
    End Property

    ''' <summary>
    ''' The context record type tells the catalog that ContextRecordId must identify a workflow
    ''' instance.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Workflow Instance Info"
        End Get
    End Property

End Class
End Namespace
