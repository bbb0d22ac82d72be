' Runs a record operation on the web service as an asynchronous workflow activity.
' InitializeRequest maps the workflow arguments onto the request: a single record ID, an ID list,
' form parameters, a trigger flag and a security context. The Begin/End overrides then start and
' complete the proxy call and return the reply.
Imports System.Activities
Imports System.ComponentModel
Imports System.ServiceModel
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

<ActivityToolboxInfo("Eltelix Web Service Activities", GetType(RecordOperationPerform), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png")> _
<Designer(GetType(RecordOperationPerformDesigner))> _
Public NotInheritable Class RecordOperationPerform
    Inherits AsyncWebServiceActivity(Of RecordOperationPerformRequest, RecordOperationPerformReply)

    ''' <summary>
    ''' Required, so workflow validation fails when no operation is bound; both record ID inputs are
    ''' optional.
    ''' </summary>
    <RequiredArgument()> Public Property RecordOperationID As InArgument(Of Guid)
    Public Property RecordId As InArgument(Of String)
    Public Property RecordIdList As InArgument(Of String())
    Public Property Parameters As InArgument(Of DataForms.DataFormItem)
    Public Property ProcessWorkflowTriggers As InArgument(Of Boolean)
    Public Property SecurityContext As InArgument(Of RequestSecurityContext)

    Protected Overrides Sub InitializeRequest(context As AsyncCodeActivityContext, request As RecordOperationPerformRequest, provider As DorveTecWebServiceProvider)
        ' RecordId maps to the request's ID and RecordIdList maps to IDList. Both are copied as
        ' given, so this code leaves it to the service which one is used and whether both may be
        ' set.
        request.ID = Me.RecordId.Get(context)
        request.IDList = Me.RecordIdList.Get(context)
        request.Parameters = Me.Parameters.Get(context)
        request.ProcessWorkflowTriggers = Me.ProcessWorkflowTriggers.Get(context)
        request.RecordOperationID = Me.RecordOperationID.Get(context)
        request.SecurityContext = Me.SecurityContext.Get(context)
    End Sub

    Protected Overrides Function BeginWebServiceRequest(svc As DorveTecWebService, request As RecordOperationPerformRequest, callback As AsyncCallback, state As Object) As IAsyncResult
        Return svc.BeginRecordOperationPerform(request, callback, state)
    End Function

    Protected Overrides Function EndWebServiceRequest(svc As DorveTecWebService, result As IAsyncResult) As RecordOperationPerformReply
        Return svc.EndRecordOperationPerform(result)
    End Function
End Class
