' Wraps the web service's page-definition metadata call as an asynchronous workflow activity.
' InitializeRequest copies the six workflow arguments onto the request object that the base class
' passes in. BeginWebServiceRequest then starts the call on the service proxy, and
' EndWebServiceRequest finishes it with the IAsyncResult that Begin returned, giving the reply.
Imports System.Activities
Imports System.ComponentModel
Imports System.ServiceModel
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

<ActivityToolboxInfo("Eltelix Web Service Activities", GetType(PageDefinitionGetMetaData), "Eltelix.DorveTec.Workflow.CatalogActivities.pagedefinitionspecToolbox.png")> _
<Designer(GetType(PageDefinitionGetMetaDataDesigner))> _
Public NotInheritable Class PageDefinitionGetMetaData
    Inherits AsyncWebServiceActivity(Of PageDefinitionGetMetaDataRequest, PageDefinitionGetMetaDataReply)

    ''' <summary>
    ''' Required, so workflow validation reports an error when this argument is left unbound; the
    ''' other five inputs are optional.
    ''' </summary>
    <RequiredArgument()> Public Property PageId As InArgument(Of Guid)
    Public Property ContextRecordId As InArgument(Of String)
    Public Property ReturnNotifications As InArgument(Of Boolean)
    Public Property GetFormWebUIEnabledInfo As InArgument(Of Boolean)
    Public Property GetPageHistory As InArgument(Of Boolean)
    Public Property IsWebShell As InArgument(Of Boolean)

    ''' <summary>
    ''' Begin and End must be a matching pair on the same proxy. The callback and state are passed
    ''' through unchanged, and the result goes back to the base class for the later End call.
    ''' </summary>
    Protected Overrides Function BeginWebServiceRequest(svc As DorveTecWebService, request As PageDefinitionGetMetaDataRequest, callback As AsyncCallback, state As Object) As IAsyncResult
        Return svc.BeginPageDefinitionGetMetaData(request, callback, state)
    End Function

    Protected Overrides Function EndWebServiceRequest(svc As DorveTecWebService, result As IAsyncResult) As PageDefinitionGetMetaDataReply
        Return svc.EndPageDefinitionGetMetaData(result)
    End Function

    Protected Overrides Sub InitializeRequest(context As System.Activities.AsyncCodeActivityContext, request As PageDefinitionGetMetaDataRequest, provider As DorveTecWebServiceProvider)
        request.PageID = Me.PageId.Get(context)
        request.ReturnNotifications = Me.ReturnNotifications.Get(context)
        request.ContextRecordID = Me.ContextRecordId.Get(context)
        request.GetFormWebUIEnabledInfo = Me.GetFormWebUIEnabledInfo.Get(context)
        request.GetPageHistory = Me.GetPageHistory.Get(context)
        request.IsWebShell = Me.IsWebShell.Get(context)

    End Sub

End Class
