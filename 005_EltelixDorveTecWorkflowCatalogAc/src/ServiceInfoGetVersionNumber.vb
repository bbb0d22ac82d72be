' Asks the web service for its version number and returns it as the activity's Integer result.
' There are no inputs, so BeginWebServiceCall ignores the context and provider and only starts the
' proxy call, which EndWebServiceCall completes.
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

<ActivityToolboxInfo("Eltelix Web Service Activities", GetType(ServiceInfoGetVersionNumber), "Eltelix.DorveTec.Workflow.CatalogActivities.PageNumberToolbox.png")> _
<Designer(GetType(ServiceInfoGetVersionDesigner))> _
Public NotInheritable Class ServiceInfoGetVersionNumber
    Inherits AsyncWebServiceActivityBase(Of Integer)

    Protected Overrides Function BeginWebServiceCall(context As AsyncCodeActivityContext, provider As DorveTecWebServiceProvider, svc As DorveTecWebService, callback As AsyncCallback, state As Object) As IAsyncResult
        Return svc.BeginServiceInfoGetVersionNumber(callback, state)
    End Function

    Protected Overrides Function EndWebServiceCall(svc As DorveTecWebService, result As IAsyncResult) As Integer
        Return svc.EndServiceInfoGetVersionNumber(result)
    End Function
End Class
