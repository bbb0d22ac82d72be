Imports Client = Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Activities = Eltelix.DorveTec.Constituent.Catalog.Activities

''' <summary>
''' The caller's and the workflow host's part, on the stand-in web service:
''' Example.exe SERVICE-URL [FIRSTNAME LASTNAME]
''' </summary>
Module Program

    ''' <summary>
    ''' The exit code is 2 when no service URL is given and 0 when every step completes; an
    ''' exception from any call ends the program without reaching EndSession.
    ''' </summary>
    Function Main(ByVal args As String()) As Integer
        If args.Length < 1 Then
            Console.Error.WriteLine("usage: Example.exe SERVICE-URL [FIRSTNAME LASTNAME]")
            Return 2
        End If
        Dim url As String = args(0)
        ' Missing name arguments fall back to these defaults, so running with just a URL adds a
        ' constituent named Ann Hartley.
        Dim firstName As String = If(args.Length > 1, args(1), "Ann")
        Dim lastName As String = If(args.Length > 2, args(2), "Hartley")

        Dim provider As New DorveTecWebServiceProvider("url=" & url & ";databaseName=TESTDB;applicationName=Example")
        ' The later form, list and workflow calls all go through this provider, so the session
        ' must be started before them.
        provider.StartSession()
        Console.WriteLine("Session started: " & provider.SessionKey)

        Dim added = Client.AddForms.Constituent.IndividualRecordAddDataForm.LoadData(provider)
        added.FIRSTNAME = firstName
        added.LASTNAME = lastName
        ' Save returns the new record's ID, which keys every following read: the edit form, the
        ' site list and the workflow activity's context record.
        Dim id As String = added.Save(provider)
        Console.WriteLine("Constituent added: " & id)

        Dim edited = Client.EditForms.Constituent.IndividualBiographicalEditForm3.LoadData(provider, id)
        Console.WriteLine("Read back through the edit form: {0} {1}", edited.FIRSTNAME, edited.LASTNAME)

        For Each row In Client.DataLists.Constituent.ConstituentSiteList.GetRows(provider, id)
            Console.WriteLine("Site of the constituent: " & row.NAME)
        Next

        Dim invoker As New WorkflowInvoker(New Activities.DataLists.Constituent.ConstituentSiteListLoad With {.ContextRecordId = id})
        ' The provider is registered as a workflow extension so the activity can reach the
        ' service. Its output dictionary is then read under "Result" and cast to the site-list row
        ' array.
        invoker.Extensions.Add(provider)
        Dim sites = DirectCast(invoker.Invoke()("Result"), Client.DataLists.Constituent.ConstituentSiteListRow())
        Console.WriteLine("ConstituentSiteListLoad activity returned {0} row(s)", sites.Length)

        ' The database-list client is built on the same URL with a plain BasicHttpBinding, and the
        ' Using block disposes it once the list is printed.
        Using databases As New CustomEventManager.GetDBListService.GetDBListServiceSoapClient(New BasicHttpBinding(), New EndpointAddress(url))
            Console.WriteLine("Databases: " & String.Join(", ", databases.GetDBList()))
        End Using

        provider.EndSession()
        Console.WriteLine("Session ended")
        Return 0
    End Function

End Module
