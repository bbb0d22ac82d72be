' Sends a ping request to the web service and returns the reply as the activity's result.
' InitializeRequest fills the request from the two workflow arguments. The Begin/End pair then
' runs the call asynchronously on the proxy that the base class provides.
Imports System
Imports System.Activities
Imports System.ComponentModel
Imports System.Activities.Statements
Imports System.Activities.Tracking
Imports System.Activities.Validation
Imports System.ServiceModel
Imports System.ServiceModel.Activities
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports System.Activities.Presentation.Metadata
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec.WebAPI

<ActivityToolboxInfo("Eltelix Web Service Activities", GetType(Ping), "Eltelix.DorveTec.Workflow.CatalogActivities.greencheck2Toolbox.png")> _
<Designer(GetType(PingDesigner))> _
Public NotInheritable Class Ping
    Inherits AsyncWebServiceActivity(Of PingRequest, PingReply)

    <RequiredArgument()> Public Property MessageToEcho As InArgument(Of String)
    ''' <summary>
    ''' This flag is copied as is to the request's ConnectToDatabase field; MessageToEcho is the
    ''' only required input.
    ''' </summary>
    Public Property ConnectToDatabase As InArgument(Of Boolean)

    Protected Overrides Sub InitializeRequest(context As System.Activities.AsyncCodeActivityContext, request As PingRequest, provider As DorveTecWebServiceProvider)
        request.MessageToEcho = Me.MessageToEcho.Get(context)
        request.ConnectToDatabase = Me.ConnectToDatabase.Get(context)
    End Sub

    ''' <summary>
    ''' Begin and End must be called on the same proxy instance; End takes the IAsyncResult from
    ''' Begin and returns the PingReply.
    ''' </summary>
    Protected Overrides Function BeginWebServiceRequest(svc As DorveTecWebService, request As PingRequest, callback As AsyncCallback, state As Object) As IAsyncResult
        Return svc.BeginPing(request, callback, state)
    End Function

    Protected Overrides Function EndWebServiceRequest(svc As DorveTecWebService, result As IAsyncResult) As PingReply
        Return svc.EndPing(result)
    End Function

End Class
