' Runs the Workflow Instance Tracking Record data list from inside a workflow. The inherited
' DataListLoad base calls GetDataListRows and passes it a web service provider and the activity
' context. This class only reads the context record ID and forwards both to the client-side
' WorkflowInstanceTrackingRecordList.GetRows. The CatalogSpec properties return fixed text that
' describes the list.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.DataLists.WorkflowInstanceInfo
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities

Namespace DataLists.WorkflowInstanceInfo
''' <summary>Returns all Workflow Instance Tracking Record records for a given DorveTec workflow instance.</summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
<ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "WorkflowInstanceTrackingRecordList (Load)")>                       _
<Designer(GetType(DataListLoadDesigner))>        _
Public NotInheritable Class WorkflowInstanceTrackingRecordListLoad
    Inherits DataListLoad(Of WorkflowInstanceTrackingRecordListRow)


    ''' <summary>
    ''' Bound in the workflow to the ID of the workflow instance whose tracking records are wanted.
    ''' It is read once each time the activity executes.
    ''' </summary>
    Public Property ContextRecordId As InArgument(Of String)

    Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As WorkflowInstanceTrackingRecordListRow()
        Dim contextRecordIdValue As String = Me.ContextRecordId.Get(activityContext)
        ' The array from GetRows is returned as is. No filtering, sorting or null check happens
        ' here, so an empty result reaches the base unchanged.
        Dim dataListRows As WorkflowInstanceTrackingRecordListRow() = WorkflowInstanceTrackingRecordList.GetRows(provider, contextRecordIdValue)
        Return dataListRows
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Workflow Instance Tracking Record List"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Returns all Workflow Instance Tracking Record records for a given DorveTec workflow instance."
        End Get
    End Property

    ''' <summary>
    ''' Names the kind of record that ContextRecordId is expected to identify.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Workflow Instance Info"
        End Get
    End Property

End Class
End Namespace
