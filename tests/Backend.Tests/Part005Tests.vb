Imports System.Activities
Imports Xunit
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.XmlTypes.DataForms

''' <summary>
''' Part 005's activities run through WorkflowInvoker against the stand-in web service, with the
''' provider handed in as an extension as the workflow host does.
''' </summary>
Public Class Part005Tests

    ''' <summary>
    ''' One Guid per test run is shared by the note form classes and the tests below, so a save and
    ''' a later load or edit address the same form.
    ''' </summary>
    Private Shared ReadOnly NoteFormID As Guid = Guid.NewGuid()

    ''' <summary>
    ''' The provider is added as a workflow extension, which is where the activities look for it.
    ''' The return value is the workflow's dictionary of output arguments.
    ''' </summary>
    Private Shared Function Invoke(ByVal activity As Activity, Optional ByVal provider As DorveTecWebServiceProvider = Nothing) As IDictionary(Of String, Object)
        Dim invoker As New WorkflowInvoker(activity)
        ' When no provider is passed, every call gets a fresh one. Anything held on a provider,
        ' such as SessionKey, does not carry over between calls, while records kept in
        ' StandInService.Store do.
        invoker.Extensions.Add(If(provider, StandInService.CreateProvider()))
        Return invoker.Invoke()
    End Function

    Private Shared Function Run(Of T)(ByVal activity As Activity(Of T), Optional ByVal provider As DorveTecWebServiceProvider = Nothing) As T
        ' Result is the output argument of any Activity(Of T). DirectCast throws if the output is
        ' not a T.
        Return DirectCast(Invoke(activity, provider)("Result"), T)
    End Function

    ''' <summary>
    ''' Reads straight from StandInService.Store, bypassing the activities. When TITLE is absent,
    ''' TryGetValue leaves title as Nothing. After a record is deleted, GetRecord returns Nothing
    ''' (see Part006Tests), so calling this for a deleted record would throw.
    ''' </summary>
    Private Shared Function StoredTitle(ByVal recordID As String) As String
        Dim title As String = Nothing
        StandInService.Store.GetRecord(recordID).TryGetValue("TITLE", title)
        Return title
    End Function

    ''' <summary>
    ''' The add form's data maps the single Title property to the TITLE field and reports
    ''' NoteFormID, so a saved record can be read back under that form.
    ''' </summary>
    Private Class NoteAddFormData
        Inherits AddFormData
        Public Property Title As String
        Public Overrides ReadOnly Property DataFormInstanceID As Guid
            Get
                Return NoteFormID
            End Get
        End Property
        ''' <summary>
        ''' Builds the item sent on save. The field name must match the TITLE key that StoredTitle
        ''' and the edit form read.
        ''' </summary>
        Public Overrides Function ToDataFormItem() As DataFormItem
            Dim item As New DataFormItem()
            item.SetValue("TITLE", Title)
            Return item
        End Function
    End Class

    Private Class NoteEditFormData
        Inherits EditFormData
        Public Property Title As String
        Public Overrides ReadOnly Property DataFormInstanceID As Guid
            Get
                Return NoteFormID
            End Get
        End Property
        Public Overrides Function ToDataFormItem() As DataFormItem
            Dim item As New DataFormItem()
            item.SetValue("TITLE", Title)
            Return item
        End Function
        ''' <summary>
        ''' Fills Title from a loaded item. This is how NoteEditForm's GetFormData result gets the
        ''' stored title before it is overwritten.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal item As DataFormItem)
            item.TryGetValueForPropertyAssignment("TITLE", Title)
        End Sub
    End Class

    ''' <summary>
    ''' The Run in the add/edit test stores a record through this activity, as StoredTitle then
    ''' shows. Load supplies the starting data, and AssignValuesToFormData copies the TITLE argument
    ''' onto it.
    ''' </summary>
    Private Class NoteAddForm
        Inherits AddForm(Of NoteAddFormData)
        Public Property TITLE As InArgument(Of String)
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As NoteAddFormData
            ' No service call is made: a new add form starts from empty data that carries only the
            ' context record ID.
            Return New NoteAddFormData With {.ContextRecordID = contextRecordId}
        End Function
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As NoteAddFormData)
            fd.Title = Me.TITLE.Get(context)
        End Sub
    End Class

    Private Class NoteEditForm
        Inherits EditForm(Of NoteEditFormData)
        Public Property TITLE As InArgument(Of String)
        ''' <summary>
        ''' Unlike the add form, the edit form first fetches the record's current values from the
        ''' service, using NoteFormID and the given record ID.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As NoteEditFormData
            Dim request = DataFormServices.CreateDataFormLoadRequest(provider, NoteFormID)
            request.RecordID = recordId
            Return DataFormServices.GetFormData(Of NoteEditFormData)(provider, request)
        End Function
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As NoteEditFormData)
            ' Runs after the load, so the TITLE argument replaces the loaded title. The edit test
            ' checks this change in both the result and the store.
            fd.Title = Me.TITLE.Get(context)
        End Sub
    End Class

    ''' <summary>
    ''' The code table is supplied through the constructor. The same name is returned as spec name,
    ''' description and DB table name, which lets one registered table serve all three.
    ''' </summary>
    Private Class TestCodeTableEntryGetId
        Inherits CodeTableEntryGetId
        Private ReadOnly _id As Guid
        Private ReadOnly _name As String
        Public Sub New(ByVal id As Guid, ByVal name As String)
            _id = id
            _name = name
        End Sub
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return _name
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return _name
            End Get
        End Property
        Public Overrides ReadOnly Property CodeTableDbTableName As String
            Get
                Return _name
            End Get
        End Property
        Public Overrides ReadOnly Property CodeTableId As Guid
            Get
                Return _id
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Builds a search request for SearchListId, sets the CITY filter from the activity argument,
    ''' and returns only the IDs of matching rows.
    ''' </summary>
    Private Class CitySearch
        Inherits SearchListLoad
        Public Property SearchListId As Guid
        Public Property CITY As InArgument(Of String)
        Protected Overrides Function GetSearchListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As String()
            Dim request = SearchListServices.CreateSearchListLoadRequest(provider, SearchListId)
            ' The test passes lower-case paris and expects the row stored as Paris, so the match
            ' made by the service ignores case.
            request.Filter.SetValue("CITY", CITY.Get(activityContext))
            Return SearchListServices.GetSearchResultIDs(provider, request)
        End Function
    End Class

    <Fact>
    Public Sub SessionStartKeysTheProviderAndSessionEndClearsIt()
        ' The same provider is used for both runs, so the SessionKey set by SessionStart is the
        ' one SessionEnd ends.
        Dim provider = StandInService.CreateProvider()
        Run(New SessionStart(), provider)
        ' The key is captured here because SessionEnd clears provider.SessionKey, and the store
        ' must still be checked for it afterwards.
        Dim key As String = provider.SessionKey
        Assert.True(StandInService.Store.HasSession(key))

        Run(New SessionEnd(), provider)
        Assert.Null(provider.SessionKey)
        Assert.False(StandInService.Store.HasSession(key))
    End Sub

    <Fact>
    Public Sub DataFormSaveThenDataFormLoadRoundTripsTheForm()
        Dim item As New DataFormItem()
        item.SetValue("TITLE", "Minutes")
        ' The load below uses saved.ID, the ID returned by the save, rather than the Guid passed
        ' in as RecordId.
        Dim saved = Run(New DataFormSave With {.FormID = NoteFormID, .RecordId = Guid.NewGuid().ToString(), .DataFormItem = item})

        Dim loaded = Run(New DataFormLoad With {.FormID = NoteFormID, .RecordId = saved.ID})
        Dim title As String = Nothing
        Assert.True(loaded.DataFormItem.TryGetValue("TITLE", title))
        Assert.Equal("Minutes", title)
    End Sub

    <Fact>
    Public Sub AddFormSavesANewRecordAndEditFormChangesIt()
        ' The string values convert implicitly to InArgument(Of String), and the add form's result
        ' carries the new record's ID.
        Dim added = Run(New NoteAddForm With {.ContextRecordId = "ctx", .TITLE = "Draft"})
        Assert.Equal("Draft", StoredTitle(added.RecordID))

        ' The edit targets the record just added. The next two assertions check both the returned
        ' form data and what was persisted.
        Dim edited = Run(New NoteEditForm With {.RecordId = added.RecordID, .TITLE = "Final"})
        Assert.Equal("Final", edited.Title)
        Assert.Equal("Final", StoredTitle(added.RecordID))
    End Sub

    <Fact>
    Public Sub CodeTableEntryIsAddedFoundListedAndDeleted()
        Dim tableID = Guid.NewGuid()
        ' The N format gives 32 hex digits without hyphens, so each run gets its own table name
        ' and entries from other tests in the shared store never land in this table.
        Dim tableName = "T" & tableID.ToString("N")
        StandInService.Store.RegisterCodeTable(tableID, tableName)

        Dim added = Run(New CodeTableEntryAdd With {.CodeTableID = tableID, .EntryId = Guid.NewGuid(), .Description = "Gold"})
        ' Looking up by description must return the same ID that the add returned.
        Assert.Equal(added.ID, Run(New TestCodeTableEntryGetId(tableID, tableName) With {.CodeTableEntryDescription = "Gold"}))
        Dim list = Run(New CodeTableEntryGetList With {.CodeTableName = tableName})
        ' Assert.Single returns the only row and fails if the list holds none or more than one.
        Assert.Equal(added.ID, Assert.Single(list.Rows).ID)

        Run(New CodeTableEntryDelete With {.CodeTableID = tableID, .EntryId = added.ID})
        Dim rows = Run(New CodeTableEntryGetList With {.CodeTableName = tableName}).Rows
        ' After the delete, either a missing or an empty row array counts as an empty list.
        Assert.True(rows Is Nothing OrElse rows.Length = 0)

        ' Not found: Guid.Empty, unless AddEntryIfNotFound, which adds the entry.
        Assert.Equal(Guid.Empty, Run(New TestCodeTableEntryGetId(tableID, tableName) With {.CodeTableEntryDescription = "Gold"}))
        ' Invoke is used instead of Run because two outputs are needed: Result and the
        ' CodeTableEntryAdded flag.
        Dim outputs = Invoke(New TestCodeTableEntryGetId(tableID, tableName) With {.CodeTableEntryDescription = "Gold", .AddEntryIfNotFound = True})
        Assert.True(CBool(outputs("CodeTableEntryAdded")))
        ' The returned ID must be the only entry now in the table, so exactly one entry was added.
        Assert.Equal(outputs("Result"), Assert.Single(Run(New CodeTableEntryGetList With {.CodeTableName = tableName}).Rows).ID)
    End Sub

    <Fact>
    Public Sub DataListLoadAndSearchListLoadReturnTheSeededRows()
        Dim listID = Guid.NewGuid()
        ' Values are given in column order with the ID first, so in the rows below Values(0) is 1
        ' or 2 and Values(1) is the name. The Nothing argument means the row has no context
        ' record.
        StandInService.Store.AddDataListRow(listID, Nothing, "1", "Alpha")
        StandInService.Store.AddDataListRow(listID, Nothing, "2", "Beta")
        Dim reply = Run(New DataListLoad With {.DataListId = listID})
        ' Assert.Equal on sequences compares element by element, so order counts: Alpha must come
        ' before Beta.
        Assert.Equal({"Alpha", "Beta"}, reply.Rows.Select(Function(r) r.Values(1)))

        Dim searchID = Guid.NewGuid()
        StandInService.Store.AddSearchListField(searchID, "ID", True)
        StandInService.Store.AddSearchListField(searchID, "CITY", False)
        StandInService.Store.AddSearchListRow(searchID, "a", "London")
        StandInService.Store.AddSearchListRow(searchID, "b", "Paris")
        ' Only row b matches, which shows the CITY filter is applied and that its comparison
        ' ignores case.
        Assert.Equal({"b"}, Run(New CitySearch With {.SearchListId = searchID, .CITY = "paris"}))
    End Sub

    <Fact>
    Public Sub WebServiceScopeGivesItsChildAProviderWithoutAnExtension()
        Dim recordID = Guid.NewGuid().ToString()
        Dim item As New DataFormItem()
        item.SetValue("TITLE", "Scoped")
        ' The scope gets a URL and a database key instead of a provider. Its child DataFormSave
        ' has to obtain its provider from the scope.
        Dim scope As New WebServiceScope With {
            .Url = StandInService.ServiceUrl, .DatabaseKey = StandInService.Database,
            .Activity = New DataFormSave With {.FormID = NoteFormID, .RecordId = recordID, .DataFormItem = item}}

        ' WorkflowInvoker.Invoke is called directly, with no extension added, so the stored title
        ' proves that the scope supplied the provider.
        WorkflowInvoker.Invoke(scope)
        Assert.Equal("Scoped", StoredTitle(recordID))
    End Sub

    <Fact>
    Public Sub ConnectionStringIsBuiltAndParsedBack()
        ' ApplicationName is not set here, yet parsing returns one, so the builder writes a
        ' default application name into the string.
        Dim built = WorkflowInvoker.Invoke(New BuildWebApiConnectionString With {
            .Url = "http://127.0.0.1:1/x.asmx", .DatabaseKey = "TESTDB", .UserName = "ann"})

        Dim parsed = WorkflowInvoker.Invoke(New ParseWebApiConnectionString With {.ConnectionString = built})
        Assert.Equal("http://127.0.0.1:1/x.asmx", parsed("Url"))
        Assert.Equal("TESTDB", parsed("DatabaseKey"))
        Assert.Equal("ann", parsed("UserName"))
        Assert.Equal("Eltelix Workflow Activity", parsed("ApplicationName"))
    End Sub

    <Fact>
    Public Sub FailingCallsRaiseTheirFaultOutOfTheActivity()
        ' The random record ID was never saved, so the load fails. Its fault surfaces as
        ' DorveTecWebServiceException carrying the service's error code.
        Dim ex = Assert.Throws(Of DorveTecWebServiceException)(
            Sub() Run(New DataFormLoad With {.FormID = NoteFormID, .RecordId = Guid.NewGuid().ToString()}))
        Assert.Equal(DataFormErrorCode.RecordNotFound, ex.DataFormErrorInfo.ErrorCode)

        ' Neither an extension nor a scope is present, so the activity raises
        ' WebApiProviderNotPresentException.
        Assert.Throws(Of WebApiProviderNotPresentException)(
            Sub() WorkflowInvoker.Invoke(New CodeTableEntryGetList With {.CodeTableName = "TAGCODE"}))
    End Sub

End Class
