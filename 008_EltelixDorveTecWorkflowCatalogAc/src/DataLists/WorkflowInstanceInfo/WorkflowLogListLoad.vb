' Runs the Workflow Log data list from inside a workflow. The DataListLoad base calls
' GetDataListRows with a web service provider and the activity context. This class reads the
' workflow instance ID and a filter object from its two arguments and hands both to
' WorkflowLogList.GetRows. The filter's type matches what WorkflowLogListFilterAssignValues fills,
' so that activity's result can be bound to FilterData.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.DataLists.WorkflowInstanceInfo
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities

Namespace DataLists.WorkflowInstanceInfo
''' <summary>Returns all Workflow Log records for the given workflowinstance.</summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>                        _
<Designer(GetType(DataListLoadDesigner))>                                  _
<ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "WorkflowLogList (Load)")>                       _
Public NotInheritable Class WorkflowLogListLoad
    Inherits DataListLoad(Of WorkflowLogListRow)


    Public Property ContextRecordId As InArgument(Of String)

    ''' <summary>
    ''' Whatever object this evaluates to is forwarded to GetRows without a null check or copy.
    ''' </summary>
    Public Property FilterData As InArgument(Of WorkflowLogListFilterData)

    Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As WorkflowLogListRow()
        Dim contextRecordIdValue As String = Me.ContextRecordId.Get(activityContext)
        Dim filterDataValue As WorkflowLogListFilterData = Me.FilterData.Get(activityContext)
        ' The rows come back in whatever order GetRows produces, and no filtering or sorting is
        ' added here.
        Dim dataListRows As WorkflowLogListRow() = WorkflowLogList.GetRows(provider, contextRecordIdValue, filterDataValue)
        Return dataListRows
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Workflow Log List"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Returns all Workflow Log records for the given workflowinstance."
        End Get
    End Property

    ''' <summary>
    ''' Ties ContextRecordId to a workflow instance record, the same context as the other lists in
    ''' this folder.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Workflow Instance Info"
        End Get
    End Property

End Class
End Namespace
