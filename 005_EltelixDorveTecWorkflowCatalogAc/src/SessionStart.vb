' A workflow activity that opens a web API session. It copies nine Boolean flags from its
' arguments into a SessionStartRequest, sends the request through the service proxy's asynchronous
' Begin/End pair, and then stores the returned session key on the provider found for the workflow
' context. The overrides supply the request setup, the begin and end calls and the completion step
' to the generic AsyncWebServiceActivity base.
Imports System.Activities
Imports System.ComponentModel

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

<Designer(GetType(MetaDataDrivenDesigner)), _
ActivityToolboxInfo("Eltelix Web Service Activities", GetType(SessionStart), "Eltelix.DorveTec.Workflow.CatalogActivities.sessionStartToolbox.png")> _
Public NotInheritable Class SessionStart
  Inherits AsyncWebServiceActivity(Of SessionStartRequest, SessionStartReply)

  ''' <summary>
  ''' Each flag is copied unchanged into the request field of the same name in InitializeRequest.
  ''' </summary>
  Public Property GetAllBBShellInfo As InArgument(Of Boolean)
  Public Property GetAllProductsExpiredInfo As InArgument(Of Boolean)
  Public Property GetNavigation As InArgument(Of Boolean)
  Public Property GetUserFavorites As InArgument(Of Boolean)
  Public Property GetShellSettings As InArgument(Of Boolean)
  Public Property GetHostingInfo As InArgument(Of Boolean)
  Public Property GetPasswordInfoIfConfigured As InArgument(Of Boolean)
  Public Property GetInstalledProductList As InArgument(Of Boolean)
  Public Property GetCanCustomizeHomePage As InArgument(Of Boolean)

  Protected Overrides Sub InitializeRequest(context As System.Activities.AsyncCodeActivityContext, _
    request As SessionStartRequest, provider As DorveTecWebServiceProvider)

    request.GetAllBBShellInfo = GetAllBBShellInfo.Get(context)
    request.GetAllProductsExpiredInfo = GetAllProductsExpiredInfo.Get(context)
    request.GetNavigation = GetNavigation.Get(context)
    request.GetUserFavorites = GetUserFavorites.Get(context)
    request.GetShellSettings = GetShellSettings.Get(context)
    request.GetHostingInfo = GetHostingInfo.Get(context)
    request.GetPasswordInfoIfConfigured = GetPasswordInfoIfConfigured.Get(context)
    request.GetAllProductsExpiredInfo = GetAllProductsExpiredInfo.Get(context)
    request.GetInstalledProductList = GetInstalledProductList.Get(context)
    request.GetCanCustomizeHomePage = GetCanCustomizeHomePage.Get(context)

  End Sub

  ''' <summary>
  ''' The callback and state are passed through untouched, so the IAsyncResult returned here is the
  ''' one later handed to EndWebServiceRequest.
  ''' </summary>
  Protected Overrides Function BeginWebServiceRequest(svc As DorveTecWebService, request As SessionStartRequest, callback As System.AsyncCallback, state As Object) As System.IAsyncResult

    Return svc.BeginSessionStart(request, callback, state)

  End Function

  Protected Overrides Function EndWebServiceRequest(svc As DorveTecWebService, result As System.IAsyncResult) As SessionStartReply

    Return svc.EndSessionStart(result)

  End Function

  ''' <summary>
  ''' Keeps the session key from the reply on the provider instance, so later calls made through
  ''' that same provider carry it. If no provider is found or the reply is Nothing, nothing is
  ''' stored and no error is raised.
  ''' </summary>
  Protected Overrides Sub OnEndExecuteComplete(context As System.Activities.AsyncCodeActivityContext, result As System.IAsyncResult, reply As ServiceProxy.SessionStartReply, state As WebServiceAsyncState)
    'don't call down to base

    ' Update the session key on the web service provider
    Dim p = WebApiUtility.GetDorveTecWebApiProvider(context, False)
    If (p IsNot Nothing) _
       AndAlso (reply IsNot Nothing) Then
      p.SessionKey = reply.SessionKey
    End If

  End Sub

End Class
