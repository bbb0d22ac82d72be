' Stand-in for the operations of the SOAP web service that part 011's proxy, part 005's activities and
' part 012's WCF client call (namespace Eltelix.DorveTec.WebService.API.1): one method per operation
' the project's code calls, named as the operation, taking part 011's request class and returning its
' reply class. Each answer is computed from the request and the StandInStore; a request that cannot be
' answered raises a StandInFault. Operations without a method here are refused by StandInServer.

''' <summary>
''' The operations the stand-in server answers. StandInServer finds them by operation name.
''' </summary>
Public NotInheritable Class StandInOperations

    Private ReadOnly _store As StandInStore

    Public Sub New(ByVal store As StandInStore)
        _store = store
    End Sub

#Region " Session, service information and databases "

    Public Function SessionStart(ByVal request As SessionStartRequest) As SessionStartReply
        Dim reply As New SessionStartReply()
        ' The session the request names (the provider's current key) is ended first, without saving settings.
        _store.EndSession(request.ClientAppInfo.SessionKey)
        reply.SessionKey = _store.StartSession(request.ClientAppInfo.REDatabaseToUse)
        Return reply
    End Function

    Public Function SessionEnd(ByVal request As SessionEndRequest) As SessionEndReply
        _store.EndSession(request.ClientAppInfo.SessionKey)
        Return New SessionEndReply()
    End Function

    Public Function Ping(ByVal request As PingRequest) As PingReply
        Dim reply As New PingReply()
        reply.EchoedMessage = request.MessageToEcho
        If request.ConnectToDatabase Then reply.DBSPID = _store.OpenConnection()
        Return reply
    End Function

    Public Function PingSimple(ByVal message As String) As String
        Return message
    End Function

    Public Function ServiceInfoGet(ByVal request As ServiceInfoGetRequest) As ServiceInfoGetReply
        Dim reply As New ServiceInfoGetReply()
        reply.VersionInfo = New ServiceVersionInfo()
        reply.VersionInfo.ServiceVersion = _store.ServiceVersion
        If Not request.skipDBInfo Then
            reply.DBInfo = New ServiceDatabaseInfo()
            reply.DBInfo.SQLDatabaseName = request.ClientAppInfo.REDatabaseToUse
            reply.DBInfo.ConnectionInitialCatalog = request.ClientAppInfo.REDatabaseToUse
        End If
        Return reply
    End Function

    Public Function ServiceInfoGetVersionNumber() As Integer
        Return _store.ServiceVersion
    End Function

    Public Function GetAvailableREDatabases(ByVal request As GetAvailableREDatabasesRequest) As GetAvailableREDatabasesReply
        Dim reply As New GetAvailableREDatabasesReply()
        reply.Databases = _store.GetDatabaseNames(request.HostedSiteInfoID)
        Return reply
    End Function

#End Region

#Region " Data forms "

    ''' <summary>
    ''' Loads a record by RecordID (an unknown record is a RecordNotFound fault). An add form, which
    ''' names only a context record, gets a reply with no form item.
    ''' </summary>
    Public Function DataFormLoad(ByVal request As DataFormLoadRequest) As DataFormLoadReply
        RequireFormID(request.FormID)
        Dim reply As New DataFormLoadReply()
        reply.FormID = request.FormID
        If Not String.IsNullOrEmpty(request.RecordID) Then
            reply.DataFormItem = _store.LoadRecord(request.RecordID, reply.TSLong, reply.LastUpdated)
        End If
        Return reply
    End Function

    Public Function DataFormSave(ByVal request As DataFormSaveRequest) As DataFormSaveReply
        RequireFormID(request.FormID)
        Dim reply As New DataFormSaveReply()
        reply.ID = _store.SaveRecord(request.ID, request.FormID, request.ContextRecordID, request.TSLong, request.DataFormItem)
        Return reply
    End Function

    Private Shared Sub RequireFormID(ByVal formID As Guid)
        If formID = Guid.Empty Then
            Throw New StandInFault(ServiceErrorCode.InvalidRequest, "The request names no data form (FormID is empty).")
        End If
    End Sub

#End Region

#Region " Lists "

    ''' <summary>
    ''' The rows seeded for the list and the request's context record, at most MaxRows of them.
    ''' </summary>
    Public Function DataListLoad(ByVal request As DataListLoadRequest) As DataListLoadReply
        If request.DataListID = Guid.Empty Then
            Throw New StandInFault(ServiceErrorCode.InvalidRequest, "The request names no data list (DataListID is empty).")
        End If
        Dim rows As String()() = _store.GetDataListRows(request.DataListID, request.ContextRecordID)
        Dim reply As New DataListLoadReply()
        reply.TotalAvailableRows = rows.Length
        If request.MaxRows > 0 AndAlso rows.Length > request.MaxRows Then
            rows = rows.Take(request.MaxRows).ToArray()
            reply.HadMoreRows = True
        End If
        reply.Rows = rows.Select(Function(values) New DataListResultRow With {.Values = values}).ToArray()
        reply.TotalRowsInReply = rows.Length
        reply.TotalRowsRequested = request.MaxRows
        reply.LastUpdated = Date.Now
        Return reply
    End Function

    ''' <summary>
    ''' The list's rows that meet the filter's criteria (see StandInStore.SearchRows), at most
    ''' MaxRecords of them.
    ''' </summary>
    Public Function SearchListLoad(ByVal request As SearchListLoadRequest) As SearchListLoadReply
        If request.SearchListID = Guid.Empty Then
            Throw New StandInFault(ServiceErrorCode.InvalidRequest, "The request names no search list (SearchListID is empty).")
        End If
        Dim fields As ListOutputMetaField() = Nothing
        Dim rows As String()() = _store.SearchRows(request.SearchListID, GetCriteria(request.Filter), fields)
        Dim output As New ListOutput()
        If request.MaxRecords > 0 AndAlso rows.Length > request.MaxRecords Then
            rows = rows.Take(request.MaxRecords).ToArray()
            output.HadMoreResults = True
        End If
        output.Fields = fields
        output.Rows = rows.Select(Function(values) New ListOutputRow With {.Values = values}).ToArray()
        output.RowCount = rows.Length
        Dim reply As New SearchListLoadReply()
        reply.Output = output
        If request.ReturnSearchFilters Then reply.Filter = request.Filter
        Return reply
    End Function

    ''' <summary>The filter's field values that hold something, as text by field ID.</summary>
    Private Shared Function GetCriteria(ByVal filter As DataFormItem) As IDictionary(Of String, String)
        Dim criteria As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        If filter IsNot Nothing Then
            For Each fieldValue As DataFormFieldValue In filter.Values
                Dim text As String = If(fieldValue.Value Is Nothing, Nothing, Convert.ToString(fieldValue.Value, Globalization.CultureInfo.InvariantCulture))
                If Not String.IsNullOrEmpty(text) Then criteria(fieldValue.ID) = text
            Next
        End If
        Return criteria
    End Function

    Public Function SimpleDataListLoad(ByVal request As SimpleDataListLoadRequest) As SimpleDataListLoadReply
        Dim reply As New SimpleDataListLoadReply()
        reply.Rows = _store.GetSimpleDataListRows(request.DataListID)
        reply.HasLabel = reply.Rows.Any(Function(r) Not String.IsNullOrEmpty(r.Label))
        Return reply
    End Function

    ''' <summary>An RSS 2.0 feed with one item per row of the data list for the context record.</summary>
    Public Function RSSGetFeed(ByVal request As RSSGetFeedRequest) As RSSGetFeedReply
        Dim rows As String()() = _store.GetDataListRows(request.DataListID, request.ContextRecordID)
        Dim channel As New XElement("channel",
            New XElement("title", request.DataListID.ToString()),
            New XElement("link", If(request.LinkUrl, String.Empty)),
            New XElement("description", String.Format("{0} rows", rows.Length)))
        For Each values As String() In rows
            channel.Add(New XElement("item",
                New XElement("title", If(values.FirstOrDefault(), String.Empty)),
                New XElement("description", String.Join(", ", values.Skip(1)))))
        Next
        Dim reply As New RSSGetFeedReply()
        reply.FeedXml = New XElement("rss", New XAttribute("version", "2.0"), channel).ToString()
        Return reply
    End Function

#End Region

#Region " Code tables "

    Public Function CodeTableEntryAdd(ByVal request As CodeTableEntryAddRequest) As CodeTableEntryAddReply
        ' An entry sent without an ID gets a new one, returned in the reply.
        Dim entryID As Guid = If(request.ID = Guid.Empty, Guid.NewGuid(), request.ID)
        _store.AddCodeTableEntry(request.CodeTableID, entryID, request.Description, request.Sequence, request.Inactive, request.CodeTableName)
        Dim reply As New CodeTableEntryAddReply()
        reply.ID = entryID
        Return reply
    End Function

    Public Function CodeTableEntryUpdate(ByVal request As CodeTableEntryUpdateRequest) As CodeTableEntryUpdateReply
        _store.UpdateCodeTableEntry(request.CodeTableID, request.CodeTableName, request.ID, request.Description, request.Sequence, request.Inactive)
        Return New CodeTableEntryUpdateReply()
    End Function

    Public Function CodeTableEntryDelete(ByVal request As CodeTableEntryDeleteRequest) As CodeTableEntryDeleteReply
        _store.DeleteCodeTableEntry(request.CodeTableID, request.CodeTableName, request.ID)
        Return New CodeTableEntryDeleteReply()
    End Function

    Public Function CodeTableEntryGetList(ByVal request As CodeTableEntryGetListRequest) As CodeTableEntryGetListReply
        Dim sortMethod As ListSortMethod
        Dim entries As StandInCodeTableEntry() = _store.GetCodeTableEntries(request.CodeTableName, request.IncludeInactive, sortMethod)
        Dim reply As New CodeTableEntryGetListReply()
        reply.Rows = entries.Select(Function(e) New TableEntryListOutputRow With {.ID = e.ID, .Code = e.Description, .Sequence = e.Sequence}).ToArray()
        If request.ReturnListSortMethod Then reply.SortMethod = sortMethod
        Return reply
    End Function

    Public Function CodeTableEntryGetID(ByVal request As CodeTableEntryGetIDRequest) As CodeTableEntryGetIDReply
        Dim reply As New CodeTableEntryGetIDReply()
        reply.ID = _store.GetCodeTableEntryID(request.CodeTableName, request.Description)
        Return reply
    End Function

    Public Function CodeTableEntryGetDescription(ByVal request As CodeTableEntryGetDescriptionRequest) As CodeTableEntryGetDescriptionReply
        Dim reply As New CodeTableEntryGetDescriptionReply()
        reply.Description = _store.GetCodeTableEntryDescription(request.CodeTableName, request.ID)
        Return reply
    End Function

#End Region

#Region " Record operations and the rest "

    ''' <summary>Performs the operation on ID and on every ID of IDList.</summary>
    Public Function RecordOperationPerform(ByVal request As RecordOperationPerformRequest) As RecordOperationPerformReply
        If request.RecordOperationID = Guid.Empty Then
            Throw New StandInFault(ServiceErrorCode.InvalidRequest, "The request names no record operation (RecordOperationID is empty).")
        End If
        Dim recordIDs As New List(Of String)
        If Not String.IsNullOrEmpty(request.ID) Then recordIDs.Add(request.ID)
        If request.IDList IsNot Nothing Then recordIDs.AddRange(request.IDList)
        _store.PerformRecordOperation(request.RecordOperationID, recordIDs)
        Return New RecordOperationPerformReply()
    End Function

    ''' <summary>The registered prompt with {0} standing for the record ID, else a question naming the record.</summary>
    Public Function RecordOperationGetPrompt(ByVal request As RecordOperationGetPromptRequest) As RecordOperationGetPromptReply
        Dim prompt As String = _store.GetRecordOperationPrompt(request.RecordOperationID)
        If prompt Is Nothing Then prompt = "Are you sure you want to perform this operation on record {0}?"
        Dim reply As New RecordOperationGetPromptReply()
        reply.PromptText = String.Format(prompt, request.ID)
        Return reply
    End Function

    Public Function CountryStateGetID(ByVal request As CountryStateGetIDRequest) As CountryStateGetIDReply
        Dim reply As New CountryStateGetIDReply()
        _store.FindCountryState(request.CountryDescription, request.UseCountryAbbreviation,
                                request.StateDescription, request.UseStateAbbreviation, reply.CountryID, reply.StateID)
        Return reply
    End Function

    Public Function PageDefinitionGetMetaData(ByVal request As PageDefinitionGetMetaDataRequest) As PageDefinitionGetMetaDataReply
        Dim page As StandInPage = _store.FindPage(request.PageID, request.PageName)
        Dim reply As New PageDefinitionGetMetaDataReply()
        reply.PageName = page.Name
        reply.UIName = page.Name
        reply.ContextRecordType = page.ContextRecordType
        Return reply
    End Function

    ''' <summary>Keeps the mail in the store's outbox instead of sending it.</summary>
    Public Function EmailSendToAppUser(ByVal request As EmailSendToAppUserRequest) As EmailSendToAppUserReply
        _store.KeepEmail(request)
        Return New EmailSendToAppUserReply()
    End Function

#End Region

End Class
