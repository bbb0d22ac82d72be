' Echoes a single string through the web service's simple ping call and returns the echoed string
' as the activity's result. Unlike Ping, it builds no request object: BeginWebServiceCall reads
' the argument and passes it straight to the proxy, and EndWebServiceCall returns the string.
Imports System
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports System.ComponentModel
Imports System.Activities

<ActivityToolboxInfo("Eltelix Web Service Activities", GetType(PingSimple), "Eltelix.DorveTec.Workflow.CatalogActivities.checkmarkToolbox.png")> _
<Designer(GetType(PingSimpleDesigner))> _
Public NotInheritable Class PingSimple
    Inherits AsyncWebServiceActivityBase(Of String)

    <RequiredArgument()> Public Property MessageToEcho As InArgument(Of String)

    Protected Overrides Function BeginWebServiceCall(context As AsyncCodeActivityContext, provider As DorveTecWebServiceProvider, svc As DorveTecWebService, callback As AsyncCallback, state As Object) As IAsyncResult
        Dim msg As String = Me.MessageToEcho.Get(context)
        Return svc.BeginPingSimple(msg, callback, state)
    End Function

    Protected Overrides Function EndWebServiceCall(svc As DorveTecWebService, result As IAsyncResult) As String
        Return svc.EndPingSimple(result)
    End Function
End Class
