Imports Xunit
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

''' <summary>
''' Part 011's jobs through the stand-in web service, called as the typed clients call them.
''' </summary>
Public Class Part011ServiceTests

    ''' <summary>
    ''' One form id serves the whole class. Saves and loads agree on it through DataFormInstanceID.
    ''' </summary>
    Private Shared ReadOnly NoteFormID As Guid = Guid.NewGuid()

    ''' <summary>
    ''' ToDataFormItem and SetValuesFromDataFormItem must use the same keys, TITLE and PAGES, or a
    ''' loaded form would come back with its properties unset.
    ''' </summary>
    Private Class NoteEditForm
        Inherits EditFormData

        Public Property Title As String
        Public Property Pages As Integer

        Public Overrides ReadOnly Property DataFormInstanceID As Guid
            Get
                Return NoteFormID
            End Get
        End Property

        Public Overrides Function ToDataFormItem() As DataFormItem
            Dim item As New DataFormItem()
            item.SetValue("TITLE", Title)
            item.SetValue("PAGES", Pages)
            Return item
        End Function

        ''' <summary>
        ''' Reads the two keys back into the properties, the reverse of ToDataFormItem.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal item As DataFormItem)
            item.TryGetValueForPropertyAssignment("TITLE", Title)
            item.TryGetValueForPropertyAssignment("PAGES", Pages)
        End Sub
    End Class

    ''' <summary>
    ''' Builds a load request for the note form, points it at one record and turns the reply into a
    ''' NoteEditForm.
    ''' </summary>
    Private Shared Function LoadNote(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As NoteEditForm
        Dim request = DataFormServices.CreateDataFormLoadRequest(provider, NoteFormID)
        request.RecordID = recordID
        Return DataFormServices.GetFormData(Of NoteEditForm)(provider, request)
    End Function

    <Fact>
    Public Sub SessionIsStartedAndEnded()
        ' Providers come from StandInService. The tests read its Store directly to check what each
        ' call changed.
        Dim provider = StandInService.CreateProvider()
        provider.StartSession()
        Assert.True(StandInService.Store.HasSession(provider.SessionKey))
        provider.EndSession()
        ' After EndSession the store no longer knows the key, although the provider still holds
        ' it.
        Assert.False(StandInService.Store.HasSession(provider.SessionKey))
    End Sub

    <Fact>
    Public Sub SavedFormLoadsBackWithItsValuesAndTimestamp()
        Dim provider = StandInService.CreateProvider()
        Dim note As New NoteEditForm With {.RecordID = Guid.NewGuid().ToString(), .Title = "Minutes", .Pages = 3}
        ' Save returns the id the record was stored under, and the load below uses that id.
        Dim id As String = note.Save(provider)

        Dim loaded = LoadNote(provider, id)
        Assert.Equal("Minutes", loaded.Title)
        Assert.Equal(3, loaded.Pages)
        Assert.Equal(id, loaded.RecordID)
        ' A non-zero TSLong shows the load brought back the record's stored timestamp.
        Assert.NotEqual(0L, loaded.TSLong)
    End Sub

    <Fact>
    Public Sub DataListReturnsTheRowsOfItsContextRecord()
        Dim listID = Guid.NewGuid()
        ' Rows are stored per list under a context record id. Only the row under B should come
        ' back.
        StandInService.Store.AddDataListRow(listID, "A", "a1", "first")
        StandInService.Store.AddDataListRow(listID, "B", "b1", "second")
        Dim provider = StandInService.CreateProvider()
        Dim request = DataListServices.CreateDataListLoadRequest(provider, listID)
        request.ContextRecordID = "B"

        ' The lambda turns each row's value array into one result, here its first two values
        ' joined by a slash.
        Dim rows = DataListServices.LoadResults(Of String)(provider, request, Function(values) values(0) & "/" & values(1))
        Assert.Equal(New String() {"b1/second"}, rows)
    End Sub

    <Fact>
    Public Sub SearchListReturnsDistinctKeysOfMatchingRows()
        Dim listID = Guid.NewGuid()
        StandInService.Store.AddSearchListField(listID, "NAME", False)
        ' ID, flagged True, supplies the keys the search returns.
        StandInService.Store.AddSearchListField(listID, "ID", True)
        StandInService.Store.AddSearchListRow(listID, "Smith", "id-1")
        StandInService.Store.AddSearchListRow(listID, "Jones", "id-2")
        ' The third row repeats id-1. A filter that matches both rows must still report that key
        ' once.
        StandInService.Store.AddSearchListRow(listID, "Smithson", "id-1")
        Dim provider = StandInService.CreateProvider()
        Dim request = SearchListServices.CreateSearchListLoadRequest(provider, listID)
        ' The lower-case filter matches both id-1 rows but not the second row.
        request.Filter.SetValue("NAME", "smith")

        Assert.Equal(New String() {"id-1"}, SearchListServices.GetSearchResultIDs(provider, request))
    End Sub

    <Fact>
    Public Sub CodeTableEntriesAreAddedListedFoundUpdatedAndDeleted()
        Dim tableID = Guid.NewGuid()
        ' The name is derived from the table's GUID, so tests do not see each other's entries.
        Dim tableName = "T" & tableID.ToString("N")
        StandInService.Store.RegisterCodeTable(tableID, tableName)
        Dim provider = StandInService.CreateProvider()

        Dim red = CodeTableServices.Add(provider, tableID, "Red")
        ' With False, Blue is added as inactive, and the active-only list leaves it out.
        CodeTableServices.Add(provider, tableID, "Blue", False)
        Assert.Equal(New String() {"Red"}, CodeTableServices.GetList(provider, tableName, CodeTableEntryIncludeOption.IncludeActiveOnly).Select(Function(e) e.Description))
        ' The list without an include option returns both entries.
        Assert.Equal(2, CodeTableServices.GetList(provider, tableName).Length)
        Assert.Equal(red, CodeTableServices.GetID(provider, tableName, "Red"))

        CodeTableServices.Update(provider, tableID, red, "Crimson")
        Assert.Equal("Crimson", CodeTableServices.GetDescription(provider, tableName, red))

        ' After the delete only Blue remains, even with inactive entries included.
        CodeTableServices.Delete(provider, tableID, red)
        Assert.Equal(New String() {"Blue"}, CodeTableServices.GetList(provider, tableName, CodeTableEntryIncludeOption.IncludeActiveAndInactive).Select(Function(e) e.Description))
    End Sub

    <Fact>
    Public Sub RecordOperationIsPromptedAndPerformed()
        Dim operationID = Guid.NewGuid()
        ' The prompt is a format string whose {0} receives the record id.
        StandInService.Store.RegisterRecordOperation(operationID, "Delete {0}?", True)
        ' A blank record is saved straight into the store so the operation has something to act
        ' on.
        Dim recordID = StandInService.Store.SaveRecord(Nothing, NoteFormID, Nothing, 0, New DataFormItem())
        Dim provider = StandInService.CreateProvider()

        Assert.Equal("Delete " & recordID & "?", RecordOpServices.GetPrompt(provider, operationID, recordID))
        RecordOpServices.ExecuteOperation(provider, operationID, recordID)
        ' Executing the operation removed the record from the store.
        Assert.Null(StandInService.Store.GetRecord(recordID))
    End Sub

    <Fact>
    Public Sub LoadingAnUnknownRecordRaisesTheServiceError()
        Dim provider = StandInService.CreateProvider()
        Dim recordID = Guid.NewGuid().ToString()

        ' The server's error reaches the caller as the service exception. It carries both the
        ' general and the data-form error codes, and the record id appears in its message.
        Dim ex = Assert.Throws(Of DorveTecWebServiceException)(Sub() LoadNote(provider, recordID))
        Assert.Equal(ServiceProxy.ServiceErrorCode.DataFormError, ex.ErrorCode)
        Assert.Equal(ServiceProxy.DataFormErrorCode.RecordNotFound, ex.DataFormErrorInfo.ErrorCode)
        Assert.Contains(recordID, ex.Message)
    End Sub

End Class
