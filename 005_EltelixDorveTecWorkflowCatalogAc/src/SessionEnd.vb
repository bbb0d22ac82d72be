' Ends the current web service session as an asynchronous workflow activity and can ask the
' service to save shell settings. The request is filled from two arguments and sent through the
' Begin/End pair. Once the reply is back, OnEndExecuteComplete clears the session key held by the
' workflow's provider.
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

<ActivityToolboxInfo("Eltelix Web Service Activities", GetType(SessionEnd), "Eltelix.DorveTec.Workflow.CatalogActivities.sessionEndToolbox.png")> _
<Designer(GetType(MetaDataDrivenDesigner))> _
Public NotInheritable Class SessionEnd
    Inherits AsyncWebServiceActivity(Of SessionEndRequest, SessionEndReply)

    Public Property SaveSetings As InArgument(Of Boolean)
    Public Property Settings As InArgument(Of ShellSettings)

    Protected Overrides Sub InitializeRequest(context As AsyncCodeActivityContext, request As SessionEndRequest, provider As DorveTecWebServiceProvider)
        ' The argument named SaveSetings feeds the request's SaveSettings flag. Settings is sent
        ' along with it whether or not saving is requested.
        request.SaveSettings = SaveSetings.Get(context)
        request.Settings = Settings.Get(context)
    End Sub

    Protected Overrides Function BeginWebServiceRequest(svc As DorveTecWebService, request As SessionEndRequest, callback As AsyncCallback, state As Object) As IAsyncResult
        Return svc.BeginSessionEnd(request, callback, state)
    End Function

    Protected Overrides Function EndWebServiceRequest(svc As DorveTecWebService, result As IAsyncResult) As SessionEndReply
        Return svc.EndSessionEnd(result)
    End Function

    Protected Overrides Sub OnEndExecuteComplete(context As AsyncCodeActivityContext, result As IAsyncResult, reply As SessionEndReply, state As WebServiceAsyncState)
        Dim provider As DorveTecWebServiceProvider = WebApiUtility.GetDorveTecWebApiProvider(context, False)
        ' The key is cleared only after the reply arrives, so the provider stops holding the ended
        ' session's key. If no provider is found, nothing is cleared and no error is raised.
        If provider IsNot Nothing Then
            provider.SessionKey = Nothing
        End If
    End Sub

End Class
