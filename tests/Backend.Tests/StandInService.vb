Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebService.StandIn
Imports Eltelix.DorveTec.XmlTypes.DataForms

' The test classes run one after another: loaded side by side, the parts' assemblies now and then fail to load under Mono.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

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

    ''' <summary>Stores a record of the form under a new ID from field name and value pairs; returns the ID.</summary>
    Public Shared Function SeedRecord(ByVal formID As Guid, ByVal ParamArray fields As Object()) As String
        Dim item As New DataFormItem()
        For i As Integer = 0 To fields.Length - 1 Step 2
            item.SetValue(CStr(fields(i)), fields(i + 1))
        Next
        Return Store.SaveRecord(Guid.NewGuid().ToString(), formID, Nothing, 0, item)
    End Function

    ''' <summary>A stored record's field value as text.</summary>
    Public Shared Function Stored(ByVal recordID As String, ByVal field As String) As String
        Dim value As String = Nothing
        Store.GetRecord(recordID).TryGetValue(field, value)
        Return value
    End Function

    ''' <summary>Runs an activity as the workflow host does, with a provider for the server as an extension.</summary>
    Public Shared Function Run(ByVal activity As Activity, Optional ByVal inputs As IDictionary(Of String, Object) = Nothing) As IDictionary(Of String, Object)
        Dim invoker As New WorkflowInvoker(activity)
        invoker.Extensions.Add(CreateProvider())
        Return invoker.Invoke(inputs)
    End Function

End Class
