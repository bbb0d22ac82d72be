Imports System.ServiceModel
Imports Xunit
Imports CustomEventManager.GetDBListService

''' <summary>
''' Part 007's WCF client of the database-list service, pointed at the stand-in web service.
''' </summary>
Public Class Part007Tests

    ''' <summary>
    ''' Each test builds its own client, using a plain BasicHttpBinding pointed at the service page
    ''' under StandInService.Url.
    ''' </summary>
    Private Shared Function CreateClient() As GetDBListServiceSoapClient
        Return New GetDBListServiceSoapClient(New BasicHttpBinding(), New EndpointAddress(StandInService.Url & "GetDBListService.asmx"))
    End Function

    <Fact>
    Public Sub GetDBListListsTheServiceDatabases()
        Using client = CreateClient()
            ' ToArray turns the reply into an array for comparison, which checks both the names
            ' and their order.
            Assert.Equal(StandInService.Store.GetDatabaseNames(), client.GetDBList().ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub GetDBListStringNamesEveryDatabase()
        Using client = CreateClient()
            Dim list As String = client.GetDBListString()
            ' Only containment of each name is checked, so the string's separators and layout are
            ' left open.
            Assert.All(StandInService.Store.GetDatabaseNames(), Sub(name) Assert.Contains(name, list))
        End Using
    End Sub

End Class
