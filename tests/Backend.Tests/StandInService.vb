Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebService.StandIn

''' <summary>
''' Test helper: one in-process stand-in web service (stubs/DorveTecWebService) per test run, started
''' on a free loopback port at first use and seeded from StandInData.xml. Tests share it, so each test
''' seeds the Store under its own new IDs.
''' </summary>
Public NotInheritable Class StandInService

    Private Shared ReadOnly _server As New Lazy(Of StandInServer)(
        Function()
            Dim server As StandInServer = StandInServer.Start(0)
            AddHandler AppDomain.CurrentDomain.ProcessExit, Sub(sender, e) server.Stop()
            Return server
        End Function)

    Private Sub New()
    End Sub

    ''' <summary>The server's base address, http://127.0.0.1:PORT/ (any path is served).</summary>
    Public Shared ReadOnly Property Url As String
        Get
            Return _server.Value.Url
        End Get
    End Property

    ''' <summary>The address to give the 011 provider or a WCF client.</summary>
    Public Shared ReadOnly Property ServiceUrl As String
        Get
            Return Url & "DorveTecWebService.asmx"
        End Get
    End Property

    ''' <summary>The server's in-memory data, for seeding and checking.</summary>
    Public Shared ReadOnly Property Store As StandInStore
        Get
            Return _server.Value.Store
        End Get
    End Property

    ''' <summary>The first database of the data file (TESTDB).</summary>
    Public Shared ReadOnly Property Database As String
        Get
            Return Store.GetDatabaseNames()(0)
        End Get
    End Property

    ''' <summary>A new provider for the server and its first database.</summary>
    Public Shared Function CreateProvider() As DorveTecWebServiceProvider
        Return New DorveTecWebServiceProvider(ServiceUrl, Database, "Backend.Tests")
    End Function

End Class
