' Wraps the code table entry operations of the service proxy in static calls. Each call builds a
' request through the provider, which stamps the client app header onto it. The request is then
' sent through the provider's cached service proxy, and a SOAP fault becomes a
' DorveTecWebServiceException read from that proxy's response error header. Short overloads fill
' in defaults and forward to the fullest one. Add and Update map an active flag onto the request's
' inverted Inactive field. GetList copies reply rows into CodeTableEntryItem wrappers that read
' the row's fields on demand.
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

''' <summary>
''' Static entry points for code table entries. The private constructor prevents instances. Every
''' call checks its arguments before building a request, and any SOAP fault is rethrown as
''' DorveTecWebServiceException carrying the service's response error header.
''' </summary>
Public NotInheritable Class CodeTableServices
    Private Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Adds an active entry and leaves the request's sequence unset by forwarding a Nothing
    ''' sequence.
    ''' </summary>
    Public Shared Function Add(ByVal provider As DorveTecWebServiceProvider, _
                            ByVal codeTableID As Guid, _
                            ByVal description As String) As Guid
        Return Add(provider, codeTableID, description, True, Nothing)
    End Function
    Public Shared Function Add(ByVal provider As DorveTecWebServiceProvider, _
                            ByVal codeTableID As Guid, _
                            ByVal description As String, _
                            ByVal active As Boolean) As Guid
        Return Add(provider, codeTableID, description, active, Nothing)
    End Function
    ''' <summary>
    ''' The new entry's ID is made here with Guid.NewGuid before the call, so the caller gets it
    ''' back without reading the reply. If the service faults, no ID is returned because the
    ''' exception is rethrown first.
    ''' </summary>
    Public Shared Function Add(ByVal provider As DorveTecWebServiceProvider, _
                            ByVal codeTableID As Guid, _
                            ByVal description As String, _
                            ByVal active As Boolean, _
                            ByVal sequence As Nullable(Of Int32)) As Guid

        If provider Is Nothing Then
            Throw New ArgumentNullException("provider")
        End If

        ' Validation runs before CreateRequest, so bad input throws without building a header or
        ' touching the service proxy.
        If codeTableID = Guid.Empty Then
            Throw New ArgumentException("codeTableID cannot be an empty guid.", "codeTableID")
        End If

        If String.IsNullOrEmpty(description) Then
            Throw New ArgumentException("description is required and must not be empty.", "Description")
        End If

        ' Generate a new ID.
        Dim entryID As Guid = Guid.NewGuid()

        Dim request As CodeTableEntryAddRequest = provider.CreateRequest(Of CodeTableEntryAddRequest)()
        request.ID = entryID
        request.CodeTableID = codeTableID
        request.Description = description
        ' The request field is the negation: active True sends Inactive False, and active False
        ' sends Inactive True.
        request.Inactive = Not active
        ' A Nothing sequence leaves the request's Sequence at the value the new request object
        ' starts with, so only an explicit number is written into the request.
        If sequence.HasValue Then
            request.Sequence = sequence.Value
        End If

        Try
            ' Nothing from the reply is used here; success is shown only by the absence of a
            ' fault.
            Dim reply As CodeTableEntryAddReply = provider.Service.CodeTableEntryAdd(request)
        Catch ex As System.Web.Services.Protocols.SoapException
            ' The error header is read from provider.Service, the cached proxy that made the
            ' failing call, so it describes this call; the SoapException becomes the inner
            ' exception.
            Throw New DorveTecWebServiceException(provider.Service.ResponseErrorHeaderValue, ex)
        End Try

        Return entryID
    End Function

    ''' <summary>
    ''' Removes one entry; both the table ID and the entry ID must be non-empty, and the entry is
    ''' named by ID, not by description.
    ''' </summary>
    Public Shared Sub Delete(ByVal provider As DorveTecWebServiceProvider, _
                                ByVal codeTableID As Guid, _
                                ByVal entryID As Guid)
        If provider Is Nothing Then
            Throw New ArgumentNullException("provider")
        End If

        If codeTableID = Guid.Empty Then
            Throw New ArgumentException("codeTableID cannot be an empty guid.", "codeTableID")
        End If

        If entryID = Guid.Empty Then
            Throw New ArgumentException("entryID cannot be an empty guid.", "entryID")
        End If

        Dim request As CodeTableEntryDeleteRequest = provider.CreateRequest(Of CodeTableEntryDeleteRequest)()
        request.ID = entryID
        request.CodeTableID = codeTableID
        Try
            provider.Service.CodeTableEntryDelete(request)
        Catch ex As System.Web.Services.Protocols.SoapException
            Throw New DorveTecWebServiceException(provider.Service.ResponseErrorHeaderValue, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Looks up an entry's text by table name rather than table ID. The reply's Description is
    ''' returned from inside the Try, so a fault never reaches the Return.
    ''' </summary>
    Public Shared Function GetDescription(ByVal provider As DorveTecWebServiceProvider, _
                            ByVal codeTableName As String, _
                            ByVal entryID As Guid) As String
        If provider Is Nothing Then
            Throw New ArgumentNullException("provider")
        End If
        If entryID = Guid.Empty Then
            Throw New ArgumentException("entryID cannot be an empty guid.", "entryID")
        End If
        If String.IsNullOrEmpty(codeTableName) Then
            Throw New ArgumentException("codeTableName is required and must not be empty.", "codeTableName")
        End If

        Dim tableEntryGetDescriptionRequest As CodeTableEntryGetDescriptionRequest = provider.CreateRequest(Of CodeTableEntryGetDescriptionRequest)()
        tableEntryGetDescriptionRequest.CodeTableName = codeTableName
        tableEntryGetDescriptionRequest.ID = entryID

        Dim tableEntryReply As CodeTableEntryGetDescriptionReply
        Try
            tableEntryReply = provider.Service.CodeTableEntryGetDescription(tableEntryGetDescriptionRequest)
            Return tableEntryReply.Description
        Catch ex As System.Web.Services.Protocols.SoapException
            Throw New DorveTecWebServiceException(provider.Service.ResponseErrorHeaderValue, ex)
        End Try

    End Function

    ''' <summary>
    ''' Reverse of GetDescription: finds an entry's ID from its table name and description as
    ''' passed, and returns the reply's ID unchanged.
    ''' </summary>
    Public Shared Function GetID(ByVal provider As DorveTecWebServiceProvider, _
                            ByVal codeTableName As String, _
                            ByVal description As String) As Guid
        If provider Is Nothing Then
            Throw New ArgumentNullException("provider")
        End If

        If String.IsNullOrEmpty(description) Then
            Throw New ArgumentException("description is required and must not be empty.", "Description")
        End If
        If String.IsNullOrEmpty(codeTableName) Then
            Throw New ArgumentException("codeTableName is required and must not be empty.", "codeTableName")
        End If


        Dim tableEntryGetIDRequest As CodeTableEntryGetIDRequest = provider.CreateRequest(Of CodeTableEntryGetIDRequest)()
        tableEntryGetIDRequest.CodeTableName = codeTableName
        tableEntryGetIDRequest.Description = description
        Try
            Dim tableEntryReply As CodeTableEntryGetIDReply = provider.Service.CodeTableEntryGetID(tableEntryGetIDRequest)
            Return tableEntryReply.ID
        Catch ex As System.Web.Services.Protocols.SoapException
            Throw New DorveTecWebServiceException(provider.Service.ResponseErrorHeaderValue, ex)
        End Try

    End Function

    ''' <summary>
    ''' Defaults the entry to active and forwards through the five-argument overload, which adds a
    ''' Nothing sequence.
    ''' </summary>
    Public Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, _
                        ByVal codeTableID As Guid, _
                        ByVal entryID As Guid, _
                        ByVal description As String)
        Update(provider, codeTableID, entryID, description, True)
    End Sub
    Public Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, _
                            ByVal codeTableID As Guid, _
                            ByVal entryID As Guid, _
                            ByVal description As String, _
                            ByVal active As Boolean)
        Update(provider, codeTableID, entryID, description, active, Nothing)
    End Sub
    ''' <summary>
    ''' Unlike Add, the caller supplies the entry ID. Fields map onto the request the same way,
    ''' including the inverted active flag and the optional sequence.
    ''' </summary>
    Public Shared Sub Update(ByVal provider As DorveTecWebServiceProvider, _
                            ByVal codeTableID As Guid, _
                            ByVal entryID As Guid, _
                            ByVal description As String, _
                            ByVal active As Boolean, _
                            ByVal sequence As Nullable(Of Int32))
        If provider Is Nothing Then
            Throw New ArgumentNullException("provider")
        End If

        If codeTableID = Guid.Empty Then
            Throw New ArgumentException("codeTableID cannot be an empty guid.", "codeTableID")
        End If
        If entryID = Guid.Empty Then
            Throw New ArgumentException("entryID cannot be an empty guid.", "entryID")
        End If

        If String.IsNullOrEmpty(description) Then
            Throw New ArgumentException("description is required and must not be empty.", "Description")
        End If

        Dim request As CodeTableEntryUpdateRequest = provider.CreateRequest(Of CodeTableEntryUpdateRequest)()
        request.CodeTableID = codeTableID
        request.ID = entryID
        request.Description = description
        request.Inactive = Not active
        If sequence.HasValue Then
            request.Sequence = sequence.Value
        End If

        Try
            provider.Service.CodeTableEntryUpdate(request)
        Catch ex As System.Web.Services.Protocols.SoapException
            Throw New DorveTecWebServiceException(provider.Service.ResponseErrorHeaderValue, ex)
        End Try

    End Sub

    Public Shared Function GetList(ByVal provider As DorveTecWebServiceProvider, _
                                    ByVal codeTableName As String) As CodeTableEntryItem()
        ' Forwards CodeTableEntryIncludeOption.Default, which the full overload accepts only if
        ' its value matches IncludeActiveOnly or IncludeActiveAndInactive.
        Return GetList(provider, codeTableName, CodeTableEntryIncludeOption.Default)
    End Function

    Public Shared Function GetList(ByVal provider As DorveTecWebServiceProvider, _
                                    ByVal codeTableName As String, _
                                    ByVal includeOption As CodeTableEntryIncludeOption) As CodeTableEntryItem()
        If provider Is Nothing Then
            Throw New ArgumentNullException("provider")
        End If
        If String.IsNullOrEmpty(codeTableName) Then
            Throw New ArgumentException("codeTableName is required and must not be empty.", "codeTableName")
        End If

        Dim request As CodeTableEntryGetListRequest = provider.CreateRequest(Of CodeTableEntryGetListRequest)()
        request.CodeTableName = codeTableName
        ' Only the two named options map to IncludeInactive. Any other value throws
        ' ArgumentOutOfRangeException after the request is built but before the service is called.
        Select Case includeOption
            Case CodeTableEntryIncludeOption.IncludeActiveOnly
                request.IncludeInactive = False
            Case CodeTableEntryIncludeOption.IncludeActiveAndInactive
                request.IncludeInactive = True
            Case Else
                Throw New ArgumentOutOfRangeException("includeOption")
        End Select

        ' Initialized to Nothing so the variable is assigned on every path the compiler sees. The
        ' Catch always throws, so the rows below are only read after the service call returned.
        Dim reply As CodeTableEntryGetListReply = Nothing
        Try
            reply = provider.Service.CodeTableEntryGetList(request)
        Catch ex As System.Web.Services.Protocols.SoapException
            Throw New DorveTecWebServiceException(provider.Service.ResponseErrorHeaderValue, ex)
        End Try

        Dim rows As TableEntryListOutputRow()
        rows = reply.Rows
        ' A reply with no Rows array yields an empty array, so callers can loop over the result
        ' without a null check.
        If rows IsNot Nothing Then
            ' VB array bounds are upper indexes: three rows give items(2), an array of length 3
            ' holding one wrapper per row in the same order.
            Dim items(rows.Length - 1) As CodeTableEntryItem
            For i As Integer = 0 To rows.Length - 1
                items(i) = New CodeTableEntryItem(rows(i))
            Next
            Return items
        Else
            Return New CodeTableEntryItem() {}
        End If

    End Function

End Class

''' <summary>
''' Read-only view over one list row. The Friend constructor limits creation to this assembly, and
''' each property reads the stored row on every access instead of copying values.
''' </summary>
Public NotInheritable Class CodeTableEntryItem
    Private _sourceRow As TableEntryListOutputRow
    Friend Sub New(ByVal sourceRow As TableEntryListOutputRow)
        MyBase.New()
        _sourceRow = sourceRow
    End Sub

    ''' <summary>
    ''' Exposes the row's Code field under the name Description.
    ''' </summary>
    Public ReadOnly Property Description() As String
        Get
            Return _sourceRow.Code
        End Get
    End Property

    Public ReadOnly Property EntryID() As Guid
        Get
            Return _sourceRow.ID
        End Get
    End Property

    Public ReadOnly Property Sequence() As Int32
        Get
            Return _sourceRow.Sequence
        End Get
    End Property
End Class
