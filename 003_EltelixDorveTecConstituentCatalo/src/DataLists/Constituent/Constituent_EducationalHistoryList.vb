' Loads educational history rows for one record and turns them into typed objects.
' EducationalHistoryList is a static entry point: its shared constructor fixes the spec Guid and a
' row factory delegate. GetRows with a record ID builds a request through CreateRequest, sets its
' context and hands it on to the request overload. That overload passes the request and delegate
' to DataListServices.GetListRows. Each returned array of strings goes to the Friend constructor
' of EducationalHistoryListRow, which checks the column count and converts positions to Guid,
' Integer, Boolean and FuzzyDate. No filter type exists for this list, so GetRows adds no
' parameters.
#Region "Imports"
Imports System.CodeDom.Compiler
Imports System.Diagnostics.CodeAnalysis

Imports Eltelix.DorveTec.WebAPI.Surface
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
#End Region

Namespace DataLists.Constituent
#Region "Generated DataList Code"
#Region "EducationalHistoryList"

    ''' <summary>
    ''' EducationalHistoryList, call its methods to get data
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class EducationalHistoryList

        ''' <summary>
        ''' Set once in the shared constructor; identifies the datalist to load and is passed to the
        ''' row's column count check.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid
        ''' <summary>
        ''' Created once and reused for every load, pointing at CreateListRow.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of EducationalHistoryListRow)

        ''' <summary>
        ''' Runs before any shared member is first used, so both fields are ready before SpecId or
        ''' GetRows read them.
        ''' </summary>
        Shared Sub New()
            _specId = New Guid("283b7cb9-0d84-4941-9bc3-f4bfc2674611")
            _rowFactoryDelegate = AddressOf CreateListRow
        End Sub

        ''' <summary>
        ''' Private, so the class is never instantiated; all work goes through its shared members.
        ''' </summary>
        Private Sub New()
        End Sub


        ''' <summary>
        ''' Retrieves the datalist specification id for the EducationalHistoryList
        ''' </summary>
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Adapter with the delegate's signature that lets GetListRows build each row through the
        ''' Friend constructor.
        ''' </summary>
        Private Shared Function CreateListRow(ByVal rowValues As String()) As EducationalHistoryListRow
            Return New EducationalHistoryListRow(rowValues)
        End Function


        ''' <summary>
        ''' Creates a DataListLoadRequest
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
            ' Returns a request bound to this spec that callers can add context or parameters to
            ' before calling the request overload of GetRows.
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        ''' <summary>
        ''' Executes a EducationalHistoryList and returns the rows
        ''' </summary>
        ''' <param name="recordID">Record to use as the context of this datalist - Input parameter : IDPARAMETER</param>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, _
                    ByVal recordID As String) As EducationalHistoryListRow()
            ' Nothing or an empty string throws ArgumentException before any request is created,
            ' so no service call is made for a missing record.
            If String.IsNullOrEmpty(recordID) Then
                Throw New ArgumentException("recordID is required for this datalist.", "recordID")
            End If
            Dim request As DataListLoadRequest = CreateRequest(provider)
            request.ContextRecordID = recordID
            ' No Parameters are set on this path; the request keeps whatever CreateRequest gave
            ' it.
            Return GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Executes the EducationalHistoryList and returns the rows
        ''' </summary>
        ''' <param name="request">A DataListLoadRequest that has been populated with filters, etc.</param>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As EducationalHistoryListRow()
            ' Callers passing their own request come straight here and skip the recordID check.
            Return DataListServices.GetListRows(Of EducationalHistoryListRow)(provider, _rowFactoryDelegate, request)
        End Function

    End Class

#End Region
#Region "EducationalHistoryListRow"

    ''' <summary>
    ''' One row of the <see cref="EducationalHistoryList" /> datalist
    ''' </summary>
    <Serializable(), GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class EducationalHistoryListRow
        ''' <summary>
        ''' Fields in column order, positions 0 through 11, filled by the Friend constructor.
        ''' </summary>
        Private _ID As System.Guid
        Private _PROGRAM As String
        Private _NAME As String
        Private _DEGREE As String
        Private _CLASSOF As Integer
        Private _CONSTITUENCYSTATUS As String
        Private _ISPRIMARYRECORD As Boolean
        ''' <summary>
        ''' STARTDATE and ENDDATE use FuzzyDate rather than Date; they are converted by
        ''' DataListStringValueToFuzzyDate.
        ''' </summary>
        Private _STARTDATE As FuzzyDate
        Private _ENDDATE As FuzzyDate
        ''' <summary>
        ''' Holds position 9 as returned text, separate from the converted ENDDATE at position 8.
        ''' </summary>
        Private _ENDDATESTRING As String
        Private _EDUCATIONHISTORYSTATUS As String
        Private _ISAFFILIATED As Boolean

        Public Property ID() As System.Guid
            Get
                Return Me._ID
            End Get
            Set(ByVal value As System.Guid)
                Me._ID = value
            End Set
        End Property

        Public Property PROGRAM() As String
            Get
                Return Me._PROGRAM
            End Get
            Set(ByVal value As String)
                Me._PROGRAM = value
            End Set
        End Property

        Public Property NAME() As String
            Get
                Return Me._NAME
            End Get
            Set(ByVal value As String)
                Me._NAME = value
            End Set
        End Property

        Public Property DEGREE() As String
            Get
                Return Me._DEGREE
            End Get
            Set(ByVal value As String)
                Me._DEGREE = value
            End Set
        End Property

        Public Property CLASSOF() As Integer
            Get
                Return Me._CLASSOF
            End Get
            Set(ByVal value As Integer)
                Me._CLASSOF = value
            End Set
        End Property

        Public Property CONSTITUENCYSTATUS() As String
            Get
                Return Me._CONSTITUENCYSTATUS
            End Get
            Set(ByVal value As String)
                Me._CONSTITUENCYSTATUS = value
            End Set
        End Property

        Public Property ISPRIMARYRECORD() As Boolean
            Get
                Return Me._ISPRIMARYRECORD
            End Get
            Set(ByVal value As Boolean)
                Me._ISPRIMARYRECORD = value
            End Set
        End Property

        Public Property STARTDATE() As FuzzyDate
            Get
                Return Me._STARTDATE
            End Get
            Set(ByVal value As FuzzyDate)
                Me._STARTDATE = value
            End Set
        End Property

        Public Property ENDDATE() As FuzzyDate
            Get
                Return Me._ENDDATE
            End Get
            Set(ByVal value As FuzzyDate)
                Me._ENDDATE = value
            End Set
        End Property

        Public Property ENDDATESTRING() As String
            Get
                Return Me._ENDDATESTRING
            End Get
            Set(ByVal value As String)
                Me._ENDDATESTRING = value
            End Set
        End Property

        Public Property EDUCATIONHISTORYSTATUS() As String
            Get
                Return Me._EDUCATIONHISTORYSTATUS
            End Get
            Set(ByVal value As String)
                Me._EDUCATIONHISTORYSTATUS = value
            End Set
        End Property

        Public Property ISAFFILIATED() As Boolean
            Get
                Return Me._ISAFFILIATED
            End Get
            Set(ByVal value As Boolean)
                Me._ISAFFILIATED = value
            End Set
        End Property

        ''' <summary>
        ''' Creates a new EducationalHistoryListRow to be used as input
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Reads twelve positions, 0 through 11, while the count check receives 11. Any array that
        ''' passes the check with fewer than 12 entries fails with IndexOutOfRangeException at the
        ''' first missing index.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues() As String)
            Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(11, dataListRowValues, EducationalHistoryList.SpecId)
            Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            Me._PROGRAM = dataListRowValues(1)
            Me._NAME = dataListRowValues(2)
            Me._DEGREE = dataListRowValues(3)
            ' CLASSOF is the only Integer column and goes through DataListStringValueToInt.
            Me._CLASSOF = DataListUtility.DataListStringValueToInt(dataListRowValues(4))
            Me._CONSTITUENCYSTATUS = dataListRowValues(5)
            Me._ISPRIMARYRECORD = DataListUtility.DataListStringValueToBool(dataListRowValues(6))
            ' Positions 7 and 8 become FuzzyDate values; positions 9 and 10 stay as text and
            ' position 11 becomes a Boolean.
            Me._STARTDATE = DataListUtility.DataListStringValueToFuzzyDate(dataListRowValues(7))
            Me._ENDDATE = DataListUtility.DataListStringValueToFuzzyDate(dataListRowValues(8))
            Me._ENDDATESTRING = dataListRowValues(9)
            Me._EDUCATIONHISTORYSTATUS = dataListRowValues(10)
            Me._ISAFFILIATED = DataListUtility.DataListStringValueToBool(dataListRowValues(11))
        End Sub

    End Class
#End Region

#End Region 'Generated DataLists
End Namespace
