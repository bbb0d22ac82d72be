' Asks the web service for the available databases. InitializeRequest puts the single
' HostedSiteInfoId argument into a GetAvailableREDatabasesRequest, and the Begin and End overrides
' run the asynchronous GetAvailableREDatabases call and return its reply.
Imports System.Activities
Imports System.ComponentModel
Imports System.Security.Permissions
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

''' <summary>
''' The class name differs from the GetAvailableREDatabases request and reply types it wraps.
''' </summary>
<ActivityToolboxInfo("Eltelix Web Service Activities", _
											 GetType(GetAvailableDatabases), _
                       "Eltelix.DorveTec.Workflow.CatalogActivities.List_BulletsHSToolbox.png"), _
	Designer(GetType(GetAvailableDatabasesDesigner))> _
Public NotInheritable Class GetAvailableDatabases
    Inherits AsyncWebServiceActivity(Of GetAvailableREDatabasesRequest, GetAvailableREDatabasesReply)

#Region " State "

    ''' <summary>
    ''' This argument is not marked required, so the activity passes validation with it unbound and
    ''' sends whatever value Get returns.
    ''' </summary>
    Public Property HostedSiteInfoId As InArgument(Of Guid)

#End Region

#Region " Overrides "

    Protected Overrides Sub InitializeRequest( _
        context As System.Activities.AsyncCodeActivityContext, _
        request As Eltelix.DorveTec.WebAPI.ServiceProxy.GetAvailableREDatabasesRequest, _
        provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider)
        request.HostedSiteInfoID = HostedSiteInfoId.Get(context)
    End Sub

    Protected Overrides Function BeginWebServiceRequest( _
        svc As DorveTecWebService, _
        request As GetAvailableREDatabasesRequest, _
        callback As AsyncCallback, _
        state As Object) As IAsyncResult

        Return svc.BeginGetAvailableREDatabases(request, callback, state)
    End Function

    ''' <summary>
    ''' Finishes the call started by BeginWebServiceRequest and must be given that call's
    ''' IAsyncResult.
    ''' </summary>
    Protected Overrides Function EndWebServiceRequest( _
        svc As DorveTecWebService, _
        result As IAsyncResult) As GetAvailableREDatabasesReply

        Return svc.EndGetAvailableREDatabases(result)
    End Function

#End Region

End Class
