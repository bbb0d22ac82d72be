' Fetches service information from the web service as an asynchronous workflow activity.
' InitializeRequest sets the single flag on the request, and the Begin/End pair runs the call on
' the proxy and returns the ServiceInfoGetReply.
Imports System.Activities
Imports System.ComponentModel
Imports System.ServiceModel
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

<ActivityToolboxInfo("Eltelix Web Service Activities", GetType(ServiceInfoGet), "Eltelix.DorveTec.Workflow.CatalogActivities.propertiesToolbox.png")> _
<Designer(GetType(ServiceInfoGetDesigner))> _
Public NotInheritable Class ServiceInfoGet
    Inherits AsyncWebServiceActivity(Of ServiceInfoGetRequest, ServiceInfoGetReply)

    Public Property SkipDbInfo As InArgument(Of Boolean)

    Protected Overrides Sub InitializeRequest(context As System.Activities.AsyncCodeActivityContext, request As ServiceInfoGetRequest, provider As DorveTecWebServiceProvider)
        ' The workflow argument SkipDbInfo fills the request field spelled skipDBInfo; it is the
        ' only input this activity sends.
        request.skipDBInfo = Me.SkipDbInfo.Get(context)
    End Sub

    Protected Overrides Function BeginWebServiceRequest(svc As DorveTecWebService, request As ServiceInfoGetRequest, callback As AsyncCallback, state As Object) As IAsyncResult
        Return svc.BeginServiceInfoGet(request, callback, state)
    End Function

    Protected Overrides Function EndWebServiceRequest(svc As DorveTecWebService, result As IAsyncResult) As ServiceInfoGetReply
        Return svc.EndServiceInfoGet(result)
    End Function

End Class
