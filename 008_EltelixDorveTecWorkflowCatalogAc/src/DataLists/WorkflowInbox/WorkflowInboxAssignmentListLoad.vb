' Provides the workflow activity that loads the Workflow Inbox Assignment data list for one
' context record. GetDataListRows reads ContextRecordId from the activity context, passes it with
' the web service provider to WorkflowInboxAssignmentList.GetRows, and returns those rows as
' given. The catalog properties name the spec and give Workflow Inbox as its context record type.
#Region "Using directives"
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.DataLists.WorkflowInbox
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Windows.Forms.Design
Imports Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner
#End Region

Namespace DataLists.WorkflowInbox

#Region "Activities"

    ' 
    ' Activities for the WorkflowInboxAssignmentList DataList
    ' 

<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "WorkflowInboxAssignmentList (Load)")> _
<System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class WorkflowInboxAssignmentListLoad
    Inherits DataListLoad(Of WorkflowInboxAssignmentListRow)

    ''' <summary>
    ''' Record id string read at execution time and passed to GetRows as its second argument.
    ''' </summary>
    Public Property ContextRecordId As InArgument(Of String)

    ''' <summary>
    ''' The id is not validated here, so whatever the bound expression yields, Nothing included,
    ''' reaches GetRows unchanged.
    ''' </summary>
    Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As WorkflowInboxAssignmentListRow()
        Dim contextRecordIdValue As String = Me.ContextRecordId.Get(activityContext)
        Dim rows As WorkflowInboxAssignmentListRow() = WorkflowInboxAssignmentList.GetRows(provider, contextRecordIdValue)
        Return rows
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Workflow Inbox Assignment List"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Returns all Workflow Inbox Assignment records."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Workflow Inbox"
        End Get
    End Property


End Class


#End Region

End Namespace
