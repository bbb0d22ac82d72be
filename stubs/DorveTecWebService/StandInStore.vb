' Stand-in for the data behind the SOAP web service that part 011's proxy, part 005's activities and
' the WCF clients of parts 007 and 012 call: the in-memory store of the stand-in server. It holds the
' databases, sessions, saved data form records, data list, search list and simple data list rows,
' code tables, record operations, countries and states, pages and the e-mail outbox. It is seeded
' from StandInData.xml beside the server and by tests; every answer is computed from it.

''' <summary>A database the service offers, optionally tied to a hosted site.</summary>
Public NotInheritable Class StandInDatabase
    Public Property Name As String
    Public Property SiteInfoID As Nullable(Of Guid)
End Class

''' <summary>A data form record saved through DataFormSave (or seeded), keyed by its record ID.</summary>
Public NotInheritable Class StandInRecord
    Public Property RecordID As String
    Public Property FormID As Guid
    Public Property ContextRecordID As String
    Public Property TSLong As Long
    Public Property LastUpdated As Date
    Public ReadOnly Property Values As New DataFormFieldValueSet
End Class

Public NotInheritable Class StandInCodeTableEntry
    Public Property ID As Guid
    Public Property Description As String
    Public Property Sequence As Integer
    Public Property Inactive As Boolean
End Class

''' <summary>A code table: Add, Update and Delete name it by ID, the lookups by its DB table name.</summary>
Public NotInheritable Class StandInCodeTable
    Public Property ID As Guid
    Public Property Name As String
    Public Property SortMethod As ListSortMethod = ListSortMethod.Alpha
    Public ReadOnly Property Entries As New List(Of StandInCodeTableEntry)
End Class

''' <summary>A data list row; a row with a ContextRecordID is only returned for that context record.</summary>
Public NotInheritable Class StandInDataListRow
    Public Property ContextRecordID As String
    Public Property Values As String()
End Class

''' <summary>A search list: its output fields (one marked IsPrimaryKey) and its rows.</summary>
Public NotInheritable Class StandInSearchList
    Public ReadOnly Property Fields As New List(Of ListOutputMetaField)
    Public ReadOnly Property Rows As New List(Of String())
End Class

''' <summary>A record operation; one that deletes removes the record from the form store.</summary>
Public NotInheritable Class StandInRecordOperation
    Public Property ID As Guid
    Public Property Prompt As String
    Public Property DeletesRecord As Boolean
End Class

''' <summary>One RecordOperationPerform call as the server received it.</summary>
Public NotInheritable Class StandInRecordOperationCall
    Public Property RecordOperationID As Guid
    Public Property RecordID As String
End Class

''' <summary>A country or a state, found by description or abbreviation.</summary>
Public NotInheritable Class StandInPlace
    Public Property ID As Guid
    Public Property Description As String
    Public Property Abbreviation As String
    Public ReadOnly Property States As New List(Of StandInPlace)
End Class

Public NotInheritable Class StandInPage
    Public Property ID As Guid
    Public Property Name As String
    Public Property ContextRecordType As String
End Class

''' <summary>
''' The stand-in service's data. Every member takes one lock, so a test may seed it while the server
''' answers other requests. Tests sharing one server seed under their own new IDs.
''' </summary>
Public NotInheritable Class StandInStore

    Private ReadOnly _lock As New Object
    Private ReadOnly _databases As New List(Of StandInDatabase)
    Private ReadOnly _sessions As New Dictionary(Of String, String)
    Private ReadOnly _records As New Dictionary(Of String, StandInRecord)(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly _codeTables As New List(Of StandInCodeTable)
    Private ReadOnly _dataLists As New Dictionary(Of Guid, List(Of StandInDataListRow))
    Private ReadOnly _searchLists As New Dictionary(Of Guid, StandInSearchList)
    Private ReadOnly _simpleLists As New Dictionary(Of Guid, List(Of SimpleDataListResultRow))
    Private ReadOnly _recordOperations As New Dictionary(Of Guid, StandInRecordOperation)
    Private ReadOnly _recordOperationLog As New List(Of StandInRecordOperationCall)
    Private ReadOnly _countries As New List(Of StandInPlace)
    Private ReadOnly _pages As New List(Of StandInPage)
    Private ReadOnly _outbox As New List(Of EmailSendToAppUserRequest)
    Private _connectionCount As Integer

    ''' <summary>The version number ServiceInfoGet and ServiceInfoGetVersionNumber report.</summary>
    Public Property ServiceVersion As Integer

    ''' <summary>The password help address of the database-list service; relative to the server's URL unless absolute.</summary>
    Public Property PwdHelpUrl As String = String.Empty

#Region " Data file "

    ''' <summary>
    ''' Seeds the store from a data file (see StandInData.xml). A missing file seeds nothing.
    ''' </summary>
    Public Sub LoadDataFile(ByVal path As String)
        If Not File.Exists(path) Then Return
        Dim root As XElement = XDocument.Load(path).Root
        If root.@ServiceVersion IsNot Nothing Then Me.ServiceVersion = CInt(root.@ServiceVersion)
        If root.@PwdHelpUrl IsNot Nothing Then Me.PwdHelpUrl = root.@PwdHelpUrl
        For Each db As XElement In root.<Database>
            AddDatabase(db.@Name, OptionalGuid(db.@SiteInfoID))
        Next
        For Each table As XElement In root.<CodeTable>
            RegisterCodeTable(New Guid(table.@ID), table.@Name)
            If table.@SortMethod IsNot Nothing Then
                FindCodeTable(New Guid(table.@ID), Nothing).SortMethod = CType([Enum].Parse(GetType(ListSortMethod), table.@SortMethod), ListSortMethod)
            End If
            For Each entry As XElement In table.<Entry>
                AddCodeTableEntry(New Guid(table.@ID), New Guid(entry.@ID), entry.@Description,
                                  If(entry.@Sequence Is Nothing, -1, CInt(entry.@Sequence)), entry.@Inactive = "true")
            Next
        Next
        For Each list As XElement In root.<DataList>
            For Each row As XElement In list.<Row>
                AddDataListRow(New Guid(list.@ID), row.@ContextRecordID, (From v In row.<v> Select v.Value).ToArray())
            Next
        Next
        For Each list As XElement In root.<SearchList>
            For Each field As XElement In list.<Field>
                AddSearchListField(New Guid(list.@ID), field.@Name, field.@IsPrimaryKey = "true")
            Next
            For Each row As XElement In list.<Row>
                AddSearchListRow(New Guid(list.@ID), (From v In row.<v> Select v.Value).ToArray())
            Next
        Next
        For Each list As XElement In root.<SimpleDataList>
            For Each row As XElement In list.<Row>
                AddSimpleDataListRow(New Guid(list.@ID), row.@Value, If(row.@Label, ""), If(row.@Description, ""), If(row.@ImageKey, ""))
            Next
        Next
        For Each op As XElement In root.<RecordOperation>
            RegisterRecordOperation(New Guid(op.@ID), op.@Prompt, op.@DeletesRecord = "true")
        Next
        For Each country As XElement In root.<Country>
            AddCountry(New Guid(country.@ID), country.@Description, country.@Abbreviation)
            For Each state As XElement In country.<State>
                AddState(New Guid(country.@ID), New Guid(state.@ID), state.@Description, state.@Abbreviation)
            Next
        Next
        For Each page As XElement In root.<Page>
            AddPage(New Guid(page.@ID), page.@Name, page.@ContextRecordType)
        Next
    End Sub

    Private Shared Function OptionalGuid(ByVal text As String) As Nullable(Of Guid)
        If String.IsNullOrEmpty(text) Then Return Nothing
        Return New Guid(text)
    End Function

#End Region

#Region " Databases and sessions "

    Public Sub AddDatabase(ByVal name As String, Optional ByVal siteInfoID As Nullable(Of Guid) = Nothing)
        SyncLock _lock
            _databases.Add(New StandInDatabase With {.Name = name, .SiteInfoID = siteInfoID})
        End SyncLock
    End Sub

    ''' <summary>The database names, all of them (no site, or Guid.Empty) or those of one hosted site.</summary>
    Public Function GetDatabaseNames(Optional ByVal siteInfoID As Nullable(Of Guid) = Nothing) As String()
        SyncLock _lock
            Return (From db In _databases
                    Where Not siteInfoID.HasValue OrElse siteInfoID.Value = Guid.Empty OrElse Nullable.Equals(db.SiteInfoID, siteInfoID)
                    Select db.Name).ToArray()
        End SyncLock
    End Function

    ''' <summary>
    ''' Checks the database a request names; an empty name means the service's default database.
    ''' </summary>
    Public Sub ValidateDatabase(ByVal name As String)
        If String.IsNullOrEmpty(name) Then Return
        SyncLock _lock
            If Not _databases.Any(Function(db) String.Equals(db.Name, name, StringComparison.OrdinalIgnoreCase)) Then
                Throw New StandInFault(ServiceErrorCode.InvalidAppDatabaseName, String.Format("The database '{0}' is not available on this service.", name))
            End If
        End SyncLock
    End Sub

    Public Function StartSession(ByVal database As String) As String
        Dim key As String = Guid.NewGuid().ToString()
        SyncLock _lock
            _sessions(key) = database
        End SyncLock
        Return key
    End Function

    ''' <summary>Ends a session; an unknown or empty key is no error.</summary>
    Public Sub EndSession(ByVal key As String)
        If key Is Nothing Then Return
        SyncLock _lock
            _sessions.Remove(key)
        End SyncLock
    End Sub

    Public Function HasSession(ByVal key As String) As Boolean
        SyncLock _lock
            Return key IsNot Nothing AndAlso _sessions.ContainsKey(key)
        End SyncLock
    End Function

    ''' <summary>Opens a numbered database connection, as Ping with ConnectToDatabase reports it.</summary>
    Public Function OpenConnection() As Integer
        Return Interlocked.Increment(_connectionCount)
    End Function

#End Region

#Region " Data form records "

    ''' <summary>
    ''' Saves field values under a record ID (a new ID when none is given), merging them by field ID
    ''' into what the record holds, and returns the ID. A TSLong other than 0 must equal the stored one.
    ''' </summary>
    Public Function SaveRecord(ByVal recordID As String, ByVal formID As Guid, ByVal contextRecordID As String,
                               ByVal tsLong As Long, ByVal item As DataFormItem) As String
        If String.IsNullOrEmpty(recordID) Then recordID = Guid.NewGuid().ToString()
        SyncLock _lock
            Dim record As StandInRecord = Nothing
            If Not _records.TryGetValue(recordID, record) Then
                record = New StandInRecord With {.RecordID = recordID}
                _records.Add(recordID, record)
            ElseIf tsLong <> 0 AndAlso tsLong <> record.TSLong Then
                Throw New StandInFault(DataFormErrorCode.ConcurrencyViolation, String.Format("The record '{0}' was changed by another user since it was loaded.", recordID))
            End If
            record.FormID = formID
            If Not String.IsNullOrEmpty(contextRecordID) Then record.ContextRecordID = contextRecordID
            If item IsNot Nothing Then
                For Each fieldValue As DataFormFieldValue In item.Values
                    ' Clone reads the value, so a field that cannot be parsed fails this save.
                    If record.Values.Contains(fieldValue.ID) Then record.Values.Remove(fieldValue.ID)
                    record.Values.Add(fieldValue.Clone())
                Next
            End If
            record.TSLong += 1
            record.LastUpdated = Date.Now
        End SyncLock
        Return recordID
    End Function

    ''' <summary>
    ''' A copy of a record's values with its TSLong, or a RecordNotFound fault.
    ''' </summary>
    Public Function LoadRecord(ByVal recordID As String, ByRef tsLong As Long, ByRef lastUpdated As Date) As DataFormItem
        SyncLock _lock
            Dim record As StandInRecord = Nothing
            If recordID Is Nothing OrElse Not _records.TryGetValue(recordID, record) Then
                Throw New StandInFault(DataFormErrorCode.RecordNotFound, String.Format("The record '{0}' was not found.", recordID))
            End If
            Dim item As New DataFormItem()
            record.Values.CopyTo(item.Values)
            tsLong = record.TSLong
            lastUpdated = record.LastUpdated
            Return item
        End SyncLock
    End Function

    ''' <summary>The values a record holds, or Nothing when there is no such record.</summary>
    Public Function GetRecord(ByVal recordID As String) As DataFormItem
        Dim tsLong As Long, lastUpdated As Date
        Try
            Return LoadRecord(recordID, tsLong, lastUpdated)
        Catch ex As StandInFault
            Return Nothing
        End Try
    End Function

    Public Sub DeleteRecord(ByVal recordID As String)
        SyncLock _lock
            If recordID Is Nothing OrElse Not _records.Remove(recordID) Then
                Throw New StandInFault(DataFormErrorCode.RecordNotFound, String.Format("The record '{0}' was not found.", recordID))
            End If
        End SyncLock
    End Sub

#End Region

#Region " Lists "

    Public Sub AddDataListRow(ByVal dataListID As Guid, ByVal contextRecordID As String, ByVal ParamArray values As String())
        SyncLock _lock
            If Not _dataLists.ContainsKey(dataListID) Then _dataLists.Add(dataListID, New List(Of StandInDataListRow))
            _dataLists(dataListID).Add(New StandInDataListRow With {.ContextRecordID = contextRecordID, .Values = values})
        End SyncLock
    End Sub

    ''' <summary>
    ''' The rows of a data list for a context record, in seeding order: rows seeded for that context
    ''' record and rows seeded without one. An unseeded list has no rows.
    ''' </summary>
    Public Function GetDataListRows(ByVal dataListID As Guid, ByVal contextRecordID As String) As String()()
        SyncLock _lock
            Dim rows As List(Of StandInDataListRow) = Nothing
            If Not _dataLists.TryGetValue(dataListID, rows) Then Return New String()() {}
            Return (From row In rows
                    Where String.IsNullOrEmpty(row.ContextRecordID) OrElse String.Equals(row.ContextRecordID, contextRecordID, StringComparison.OrdinalIgnoreCase)
                    Select row.Values).ToArray()
        End SyncLock
    End Function

    Public Sub AddSearchListField(ByVal searchListID As Guid, ByVal name As String, ByVal isPrimaryKey As Boolean,
                                  Optional ByVal dataType As Eltelix.DorveTec.XmlTypes.FormFieldDataType = Eltelix.DorveTec.XmlTypes.FormFieldDataType.String)
        SyncLock _lock
            GetSearchList(searchListID).Fields.Add(New ListOutputMetaField With {.Name = name, .FieldID = name, .IsPrimaryKey = isPrimaryKey, .DataType = dataType})
        End SyncLock
    End Sub

    Public Sub AddSearchListRow(ByVal searchListID As Guid, ByVal ParamArray values As String())
        SyncLock _lock
            GetSearchList(searchListID).Rows.Add(values)
        End SyncLock
    End Sub

    Private Function GetSearchList(ByVal searchListID As Guid) As StandInSearchList
        If Not _searchLists.ContainsKey(searchListID) Then _searchLists.Add(searchListID, New StandInSearchList)
        Return _searchLists(searchListID)
    End Function

    ''' <summary>
    ''' A search list's fields and the rows that meet the criteria: each criterion with a value must be
    ''' contained (ignoring case) in the column whose name is the criterion's field ID. Criteria naming
    ''' no column are not applied. An unseeded list has no fields and no rows.
    ''' </summary>
    Public Function SearchRows(ByVal searchListID As Guid, ByVal criteria As IDictionary(Of String, String),
                               ByRef fields As ListOutputMetaField()) As String()()
        SyncLock _lock
            Dim list As StandInSearchList = Nothing
            If Not _searchLists.TryGetValue(searchListID, list) Then
                fields = New ListOutputMetaField() {}
                Return New String()() {}
            End If
            fields = list.Fields.ToArray()
            Dim columns As List(Of ListOutputMetaField) = list.Fields
            Return (From row In list.Rows
                    Where criteria.All(Function(c)
                                           Dim column As Integer = columns.FindIndex(Function(f) String.Equals(f.Name, c.Key, StringComparison.OrdinalIgnoreCase))
                                           Return column < 0 OrElse (column < row.Length AndAlso row(column) IsNot Nothing AndAlso
                                                  row(column).IndexOf(c.Value, StringComparison.OrdinalIgnoreCase) >= 0)
                                       End Function)
                    Select row).ToArray()
        End SyncLock
    End Function

    Public Sub AddSimpleDataListRow(ByVal dataListID As Guid, ByVal value As String, Optional ByVal label As String = "",
                                    Optional ByVal description As String = "", Optional ByVal imageKey As String = "")
        SyncLock _lock
            If Not _simpleLists.ContainsKey(dataListID) Then _simpleLists.Add(dataListID, New List(Of SimpleDataListResultRow))
            _simpleLists(dataListID).Add(New SimpleDataListResultRow With {.Value = value, .Label = label, .Description = description, .ImageKey = imageKey})
        End SyncLock
    End Sub

    Public Function GetSimpleDataListRows(ByVal dataListID As Guid) As SimpleDataListResultRow()
        SyncLock _lock
            Dim rows As List(Of SimpleDataListResultRow) = Nothing
            If Not _simpleLists.TryGetValue(dataListID, rows) Then Return New SimpleDataListResultRow() {}
            Return rows.ToArray()
        End SyncLock
    End Function

#End Region

#Region " Code tables "

    ''' <summary>Registers a code table's ID with its DB table name (the name the lookups send).</summary>
    Public Sub RegisterCodeTable(ByVal codeTableID As Guid, ByVal name As String)
        SyncLock _lock
            If Not _codeTables.Any(Function(t) t.ID = codeTableID) Then
                _codeTables.Add(New StandInCodeTable With {.ID = codeTableID, .Name = name})
            End If
        End SyncLock
    End Sub

    ''' <summary>
    ''' Finds a code table by ID, else by name; a request naming both registers the pair.
    ''' </summary>
    Private Function FindCodeTable(ByVal codeTableID As Guid, ByVal name As String) As StandInCodeTable
        Dim table As StandInCodeTable = _codeTables.FirstOrDefault(Function(t) codeTableID <> Guid.Empty AndAlso t.ID = codeTableID)
        If table Is Nothing AndAlso Not String.IsNullOrEmpty(name) Then
            table = _codeTables.FirstOrDefault(Function(t) String.Equals(t.Name, name, StringComparison.OrdinalIgnoreCase))
        End If
        If table Is Nothing Then
            If codeTableID <> Guid.Empty AndAlso Not String.IsNullOrEmpty(name) Then
                table = New StandInCodeTable With {.ID = codeTableID, .Name = name}
                _codeTables.Add(table)
            Else
                Throw New StandInFault(ServiceErrorCode.InvalidRequest, String.Format("The code table '{0}' is not known.", If(String.IsNullOrEmpty(name), codeTableID.ToString(), name)))
            End If
        End If
        Return table
    End Function

    Private Shared Function FindEntry(ByVal table As StandInCodeTable, ByVal entryID As Guid) As StandInCodeTableEntry
        Dim entry As StandInCodeTableEntry = table.Entries.FirstOrDefault(Function(e) e.ID = entryID)
        If entry Is Nothing Then
            Throw New StandInFault(ServiceErrorCode.InvalidRequest, String.Format("The code table '{0}' has no entry '{1}'.", table.Name, entryID))
        End If
        Return entry
    End Function

    Private Shared Sub CheckDescription(ByVal table As StandInCodeTable, ByVal entryID As Guid, ByVal description As String)
        If String.IsNullOrEmpty(description) Then
            Throw New StandInFault(ServiceErrorCode.InvalidRequest, "A code table entry needs a description.")
        End If
        If table.Entries.Any(Function(e) e.ID <> entryID AndAlso String.Equals(e.Description, description, StringComparison.OrdinalIgnoreCase)) Then
            Throw New StandInFault(ServiceErrorCode.InvalidRequest, String.Format("The code table '{0}' already has the entry '{1}'.", table.Name, description))
        End If
    End Sub

    ''' <summary>
    ''' Adds an entry under the ID the client chose. Sequence -1 places it after the others.
    ''' </summary>
    Public Sub AddCodeTableEntry(ByVal codeTableID As Guid, ByVal entryID As Guid, ByVal description As String,
                                 Optional ByVal sequence As Integer = -1, Optional ByVal inactive As Boolean = False,
                                 Optional ByVal codeTableName As String = Nothing)
        SyncLock _lock
            Dim table As StandInCodeTable = FindCodeTable(codeTableID, codeTableName)
            CheckDescription(table, entryID, description)
            If entryID = Guid.Empty OrElse table.Entries.Any(Function(e) e.ID = entryID) Then
                Throw New StandInFault(ServiceErrorCode.InvalidRequest, String.Format("The entry ID '{0}' cannot be used in code table '{1}'.", entryID, table.Name))
            End If
            If sequence < 0 Then sequence = If(table.Entries.Count = 0, 1, table.Entries.Max(Function(e) e.Sequence) + 1)
            table.Entries.Add(New StandInCodeTableEntry With {.ID = entryID, .Description = description, .Sequence = sequence, .Inactive = inactive})
        End SyncLock
    End Sub

    ''' <summary>Changes an entry; Sequence -1 keeps its place.</summary>
    Public Sub UpdateCodeTableEntry(ByVal codeTableID As Guid, ByVal codeTableName As String, ByVal entryID As Guid,
                                    ByVal description As String, ByVal sequence As Integer, ByVal inactive As Boolean)
        SyncLock _lock
            Dim table As StandInCodeTable = FindCodeTable(codeTableID, codeTableName)
            Dim entry As StandInCodeTableEntry = FindEntry(table, entryID)
            CheckDescription(table, entryID, description)
            entry.Description = description
            entry.Inactive = inactive
            If sequence >= 0 Then entry.Sequence = sequence
        End SyncLock
    End Sub

    Public Sub DeleteCodeTableEntry(ByVal codeTableID As Guid, ByVal codeTableName As String, ByVal entryID As Guid)
        SyncLock _lock
            Dim table As StandInCodeTable = FindCodeTable(codeTableID, codeTableName)
            table.Entries.Remove(FindEntry(table, entryID))
        End SyncLock
    End Sub

    ''' <summary>
    ''' A table's entries, inactive ones only when asked, in the table's order: by description for
    ''' Alpha, else by sequence and then description.
    ''' </summary>
    Public Function GetCodeTableEntries(ByVal codeTableName As String, ByVal includeInactive As Boolean,
                                        ByRef sortMethod As ListSortMethod) As StandInCodeTableEntry()
        SyncLock _lock
            Dim table As StandInCodeTable = FindCodeTable(Guid.Empty, codeTableName)
            sortMethod = table.SortMethod
            Dim entries = table.Entries.Where(Function(e) includeInactive OrElse Not e.Inactive)
            If sortMethod = ListSortMethod.Alpha Then
                entries = entries.OrderBy(Function(e) e.Description, StringComparer.CurrentCultureIgnoreCase)
            Else
                entries = entries.OrderBy(Function(e) e.Sequence).ThenBy(Function(e) e.Description, StringComparer.CurrentCultureIgnoreCase)
            End If
            Return entries.Select(Function(e) New StandInCodeTableEntry With {.ID = e.ID, .Description = e.Description, .Sequence = e.Sequence, .Inactive = e.Inactive}).ToArray()
        End SyncLock
    End Function

    Public Function GetCodeTableEntryID(ByVal codeTableName As String, ByVal description As String) As Guid
        SyncLock _lock
            Dim table As StandInCodeTable = FindCodeTable(Guid.Empty, codeTableName)
            Dim entry As StandInCodeTableEntry = table.Entries.FirstOrDefault(Function(e) String.Equals(e.Description, description, StringComparison.OrdinalIgnoreCase))
            ' An unknown description is no fault: the callers take Guid.Empty as "not found".
            If entry Is Nothing Then Return Guid.Empty
            Return entry.ID
        End SyncLock
    End Function

    Public Function GetCodeTableEntryDescription(ByVal codeTableName As String, ByVal entryID As Guid) As String
        SyncLock _lock
            Return FindEntry(FindCodeTable(Guid.Empty, codeTableName), entryID).Description
        End SyncLock
    End Function

#End Region

#Region " Record operations "

    Public Sub RegisterRecordOperation(ByVal recordOperationID As Guid, ByVal prompt As String, ByVal deletesRecord As Boolean)
        SyncLock _lock
            _recordOperations(recordOperationID) = New StandInRecordOperation With {.ID = recordOperationID, .Prompt = prompt, .DeletesRecord = deletesRecord}
        End SyncLock
    End Sub

    ''' <summary>
    ''' Performs a record operation on records and logs it. One registered as deleting removes each
    ''' record (a missing record is a RecordNotFound fault); any other has no effect beyond the log.
    ''' </summary>
    Public Sub PerformRecordOperation(ByVal recordOperationID As Guid, ByVal recordIDs As IEnumerable(Of String))
        SyncLock _lock
            Dim operation As StandInRecordOperation = Nothing
            _recordOperations.TryGetValue(recordOperationID, operation)
            For Each recordID As String In recordIDs
                If operation IsNot Nothing AndAlso operation.DeletesRecord Then DeleteRecord(recordID)
                _recordOperationLog.Add(New StandInRecordOperationCall With {.RecordOperationID = recordOperationID, .RecordID = recordID})
            Next
        End SyncLock
    End Sub

    ''' <summary>The registered prompt of a record operation, or Nothing.</summary>
    Public Function GetRecordOperationPrompt(ByVal recordOperationID As Guid) As String
        SyncLock _lock
            Dim operation As StandInRecordOperation = Nothing
            If _recordOperations.TryGetValue(recordOperationID, operation) Then Return operation.Prompt
            Return Nothing
        End SyncLock
    End Function

    Public ReadOnly Property RecordOperationLog As StandInRecordOperationCall()
        Get
            SyncLock _lock
                Return _recordOperationLog.ToArray()
            End SyncLock
        End Get
    End Property

#End Region

#Region " Countries, pages and e-mail "

    Public Sub AddCountry(ByVal countryID As Guid, ByVal description As String, ByVal abbreviation As String)
        SyncLock _lock
            _countries.Add(New StandInPlace With {.ID = countryID, .Description = description, .Abbreviation = abbreviation})
        End SyncLock
    End Sub

    Public Sub AddState(ByVal countryID As Guid, ByVal stateID As Guid, ByVal description As String, ByVal abbreviation As String)
        SyncLock _lock
            _countries.First(Function(c) c.ID = countryID).States.Add(New StandInPlace With {.ID = stateID, .Description = description, .Abbreviation = abbreviation})
        End SyncLock
    End Sub

    ''' <summary>
    ''' Finds a country and one of its states by description or abbreviation; what is not found is
    ''' Guid.Empty.
    ''' </summary>
    Public Sub FindCountryState(ByVal country As String, ByVal useCountryAbbreviation As Boolean,
                                ByVal state As String, ByVal useStateAbbreviation As Boolean,
                                ByRef countryID As Guid, ByRef stateID As Guid)
        SyncLock _lock
            Dim foundCountry As StandInPlace = FindPlace(_countries, country, useCountryAbbreviation)
            countryID = If(foundCountry Is Nothing, Guid.Empty, foundCountry.ID)
            Dim foundState As StandInPlace = If(foundCountry Is Nothing, Nothing, FindPlace(foundCountry.States, state, useStateAbbreviation))
            stateID = If(foundState Is Nothing, Guid.Empty, foundState.ID)
        End SyncLock
    End Sub

    Private Shared Function FindPlace(ByVal places As List(Of StandInPlace), ByVal text As String, ByVal byAbbreviation As Boolean) As StandInPlace
        Return places.FirstOrDefault(Function(p) String.Equals(If(byAbbreviation, p.Abbreviation, p.Description), text, StringComparison.OrdinalIgnoreCase))
    End Function

    Public Sub AddPage(ByVal pageID As Guid, ByVal name As String, Optional ByVal contextRecordType As String = Nothing)
        SyncLock _lock
            _pages.Add(New StandInPage With {.ID = pageID, .Name = name, .ContextRecordType = contextRecordType})
        End SyncLock
    End Sub

    ''' <summary>A page by ID, else by name, or an InvalidRequest fault.</summary>
    Public Function FindPage(ByVal pageID As Guid, ByVal name As String) As StandInPage
        SyncLock _lock
            Dim page As StandInPage = _pages.FirstOrDefault(Function(p) p.ID = pageID OrElse (pageID = Guid.Empty AndAlso String.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase)))
            If page Is Nothing Then
                Throw New StandInFault(ServiceErrorCode.InvalidRequest, String.Format("The page '{0}' is not known.", If(pageID = Guid.Empty, name, pageID.ToString())))
            End If
            Return page
        End SyncLock
    End Function

    ''' <summary>Keeps a mail for an application user instead of sending it.</summary>
    Public Sub KeepEmail(ByVal mail As EmailSendToAppUserRequest)
        SyncLock _lock
            _outbox.Add(mail)
        End SyncLock
    End Sub

    Public ReadOnly Property EmailOutbox As EmailSendToAppUserRequest()
        Get
            SyncLock _lock
                Return _outbox.ToArray()
            End SyncLock
        End Get
    End Property

#End Region

End Class
