' Loads email address rows for one record and turns them into typed objects. EmailAddressList is a
' static entry point: its shared constructor fixes the spec Guid and a row factory delegate.
' GetRows with a record ID builds a request through CreateRequest, sets its context and hands it
' to the request overload. That overload passes the request and delegate to
' DataListServices.GetListRows. Each returned array of strings goes to the Friend constructor of
' EmailAddressListRow, which checks the column count and converts positions to Guid, Boolean and
' Date.
#Region "Imports"
Imports System.CodeDom.Compiler
Imports System.Diagnostics.CodeAnalysis

Imports Eltelix.DorveTec.WebAPI.Surface
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
#End Region

Namespace DataLists.Constituent
#Region "Generated DataList Code"
#Region "EmailAddressList"

    ''' <summary>
    ''' EmailAddressList, call its methods to get data
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class EmailAddressList

        ''' <summary>
        ''' Assigned once in the shared constructor. It selects the datalist a request loads and is
        ''' passed to the row's column count check.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of EmailAddressListRow)

        ''' <summary>
        ''' Runs before any shared member is first used, so the spec ID and delegate are set before
        ''' any load.
        ''' </summary>
        Shared Sub New()
            _specId = New Guid("eba6dcda-04fa-460c-bd6c-5e8205138dd5")
            _rowFactoryDelegate = AddressOf CreateListRow
        End Sub

        Private Sub New()
        End Sub


        ''' <summary>
        ''' Retrieves the datalist specification id for the EmailAddressList
        ''' </summary>
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Has the delegate's signature, letting GetListRows turn each array of strings into a row
        ''' through the Friend constructor.
        ''' </summary>
        Private Shared Function CreateListRow(ByVal rowValues As String()) As EmailAddressListRow
            Return New EmailAddressListRow(rowValues)
        End Function


        ''' <summary>
        ''' Creates a DataListLoadRequest
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        ''' <summary>
        ''' Executes a EmailAddressList and returns the rows
        ''' </summary>
        ''' <param name="recordID">Record to use as the context of this datalist - Input parameter : IDPARAMETER</param>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, _
                    ByVal recordID As String) As EmailAddressListRow()
            ' A missing record ID throws ArgumentException before a request exists, so no service
            ' call is made.
            If String.IsNullOrEmpty(recordID) Then
                Throw New ArgumentException("recordID is required for this datalist.", "recordID")
            End If
            Dim request As DataListLoadRequest = CreateRequest(provider)
            request.ContextRecordID = recordID
            Return GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Executes the EmailAddressList and returns the rows
        ''' </summary>
        ''' <param name="request">A DataListLoadRequest that has been populated with filters, etc.</param>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As EmailAddressListRow()
            ' The request overload performs no recordID check, so callers passing their own
            ' request must set the context themselves.
            Return DataListServices.GetListRows(Of EmailAddressListRow)(provider, _rowFactoryDelegate, request)
        End Function

    End Class

#End Region
#Region "EmailAddressListRow"

    ''' <summary>
    ''' One row of the <see cref="EmailAddressList" /> datalist
    ''' </summary>
    <Serializable(), GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class EmailAddressListRow
        ''' <summary>
        ''' Fields in column order, positions 0 through 10, filled by the Friend constructor.
        ''' </summary>
        Private _ID As System.Guid
        Private _Email_address As String
        Private _Type As String
        Private _Primary As Boolean
        ''' <summary>
        ''' Do_not_email keeps position 4 as returned text, while DONOTEMAIL at position 8 is
        ''' converted to Boolean; both are kept.
        ''' </summary>
        Private _Do_not_email As String
        Private _INFOSOURCE As String
        Private _INFOSOURCECOMMENTS As String
        ''' <summary>
        ''' A second Guid column besides ID, converted from position 7.
        ''' </summary>
        Private _EMAILADDRESSTYPECODEID As System.Guid
        Private _DONOTEMAIL As Boolean
        Private _STARTDATE As System.Nullable(Of Date)
        Private _ENDDATE As System.Nullable(Of Date)

        Public Property ID() As System.Guid
            Get
                Return Me._ID
            End Get
            Set(ByVal value As System.Guid)
                Me._ID = value
            End Set
        End Property

        Public Property Email_address() As String
            Get
                Return Me._Email_address
            End Get
            Set(ByVal value As String)
                Me._Email_address = value
            End Set
        End Property

        Public Property [Type]() As String
            Get
                Return Me._Type
            End Get
            Set(ByVal value As String)
                Me._Type = value
            End Set
        End Property

        Public Property [Primary]() As Boolean
            Get
                Return Me._Primary
            End Get
            Set(ByVal value As Boolean)
                Me._Primary = value
            End Set
        End Property

        Public Property Do_not_email() As String
            Get
                Return Me._Do_not_email
            End Get
            Set(ByVal value As String)
                Me._Do_not_email = value
            End Set
        End Property

        Public Property INFOSOURCE() As String
            Get
                Return Me._INFOSOURCE
            End Get
            Set(ByVal value As String)
                Me._INFOSOURCE = value
            End Set
        End Property

        Public Property INFOSOURCECOMMENTS() As String
            Get
                Return Me._INFOSOURCECOMMENTS
            End Get
            Set(ByVal value As String)
                Me._INFOSOURCECOMMENTS = value
            End Set
        End Property

        Public Property EMAILADDRESSTYPECODEID() As System.Guid
            Get
                Return Me._EMAILADDRESSTYPECODEID
            End Get
            Set(ByVal value As System.Guid)
                Me._EMAILADDRESSTYPECODEID = value
            End Set
        End Property

        Public Property DONOTEMAIL() As Boolean
            Get
                Return Me._DONOTEMAIL
            End Get
            Set(ByVal value As Boolean)
                Me._DONOTEMAIL = value
            End Set
        End Property

        Public Property STARTDATE() As System.Nullable(Of Date)
            Get
                Return Me._STARTDATE
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                Me._STARTDATE = value
            End Set
        End Property

        Public Property ENDDATE() As System.Nullable(Of Date)
            Get
                Return Me._ENDDATE
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                Me._ENDDATE = value
            End Set
        End Property

        ''' <summary>
        ''' Creates a new EmailAddressListRow to be used as input
        ''' </summary>
        Public Sub New()
        End Sub

        Friend Sub New(ByVal dataListRowValues() As String)
            ' Reads eleven positions, 0 through 10, while the count check receives 10. Any array
            ' that passes the check with fewer than 11 entries fails with IndexOutOfRangeException
            ' at the first missing index.
            Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(10, dataListRowValues, EmailAddressList.SpecId)
            Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            Me._Email_address = dataListRowValues(1)
            Me._Type = dataListRowValues(2)
            ' Position 3 becomes the Boolean Primary, and positions 4 through 6 stay as text.
            Me._Primary = DataListUtility.DataListStringValueToBool(dataListRowValues(3))
            Me._Do_not_email = dataListRowValues(4)
            Me._INFOSOURCE = dataListRowValues(5)
            Me._INFOSOURCECOMMENTS = dataListRowValues(6)
            Me._EMAILADDRESSTYPECODEID = DataListUtility.DataListStringValueToGuid(dataListRowValues(7))
            Me._DONOTEMAIL = DataListUtility.DataListStringValueToBool(dataListRowValues(8))
            ' Positions 9 and 10 become nullable dates, so an address can carry no start or end
            ' date.
            Me._STARTDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(9))
            Me._ENDDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(10))
        End Sub

    End Class
#End Region

#End Region 'Generated DataLists
End Namespace
