' Loads the matching gift condition rows for one record. MatchingGiftConditionsList is a static
' entry point: its shared constructor fixes the spec Guid and a row factory delegate. GetRows with
' a record ID builds a request, sets its context and passes it to DataListServices.GetListRows
' along with that delegate. Each returned array of strings becomes a
' MatchingGiftConditionsListRow, whose Friend constructor checks the column count and fills three
' fields.
#Region "Imports"
Imports System.CodeDom.Compiler
Imports System.Diagnostics.CodeAnalysis

Imports Eltelix.DorveTec.WebAPI.Surface
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
#End Region

Namespace DataLists.Constituent
#Region "Generated DataList Code"
#Region "MatchingGiftConditionsList"

    ''' <summary>
    ''' MatchingGiftConditionsList, call its methods to get data
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class MatchingGiftConditionsList

        ''' <summary>
        ''' Set once in the shared constructor; selects the datalist loaded and is passed to the
        ''' row's column count check.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of MatchingGiftConditionsListRow)

        ''' <summary>
        ''' Runs before any shared member is first used, so both fields are assigned before SpecId
        ''' or GetRows read them.
        ''' </summary>
        Shared Sub New()
            _specId = New Guid("cf5872a7-b255-464c-81c4-fab6b11b3ed8")
            _rowFactoryDelegate = AddressOf CreateListRow
        End Sub

        Private Sub New()
        End Sub


        ''' <summary>
        ''' Retrieves the datalist specification id for the MatchingGiftConditionsList
        ''' </summary>
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Adapter with the delegate's signature so GetListRows can build rows through the Friend
        ''' constructor.
        ''' </summary>
        Private Shared Function CreateListRow(ByVal rowValues As String()) As MatchingGiftConditionsListRow
            Return New MatchingGiftConditionsListRow(rowValues)
        End Function


        ''' <summary>
        ''' Creates a DataListLoadRequest
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        ''' <summary>
        ''' Executes a MatchingGiftConditionsList and returns the rows
        ''' </summary>
        ''' <param name="recordID">Record to use as the context of this datalist - Input parameter : IDPARAMETER</param>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, _
                    ByVal recordID As String) As MatchingGiftConditionsListRow()
            ' Nothing or an empty string throws ArgumentException before a request is created; no
            ' service call follows.
            If String.IsNullOrEmpty(recordID) Then
                Throw New ArgumentException("recordID is required for this datalist.", "recordID")
            End If
            Dim request As DataListLoadRequest = CreateRequest(provider)
            request.ContextRecordID = recordID
            Return GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Executes the MatchingGiftConditionsList and returns the rows
        ''' </summary>
        ''' <param name="request">A DataListLoadRequest that has been populated with filters, etc.</param>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As MatchingGiftConditionsListRow()
            ' Callers who pass their own request reach this directly, without the recordID check,
            ' and must set the context themselves.
            Return DataListServices.GetListRows(Of MatchingGiftConditionsListRow)(provider, _rowFactoryDelegate, request)
        End Function

    End Class

#End Region
#Region "MatchingGiftConditionsListRow"

    ''' <summary>
    ''' One row of the <see cref="MatchingGiftConditionsList" /> datalist
    ''' </summary>
    <Serializable(), GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class MatchingGiftConditionsListRow
        ''' <summary>
        ''' Fields in column order: position 0 as a Guid, position 1 as text, position 2 as a
        ''' Boolean.
        ''' </summary>
        Private _ID As System.Guid
        Private _MATCHINGGIFTCONDITIONTYPE As String
        Private _INUSE As Boolean

        Public Property ID() As System.Guid
            Get
                Return Me._ID
            End Get
            Set(ByVal value As System.Guid)
                Me._ID = value
            End Set
        End Property

        Public Property MATCHINGGIFTCONDITIONTYPE() As String
            Get
                Return Me._MATCHINGGIFTCONDITIONTYPE
            End Get
            Set(ByVal value As String)
                Me._MATCHINGGIFTCONDITIONTYPE = value
            End Set
        End Property

        Public Property INUSE() As Boolean
            Get
                Return Me._INUSE
            End Get
            Set(ByVal value As Boolean)
                Me._INUSE = value
            End Set
        End Property

        ''' <summary>
        ''' Creates a new MatchingGiftConditionsListRow to be used as input
        ''' </summary>
        Public Sub New()
        End Sub

        Friend Sub New(ByVal dataListRowValues() As String)
            ' Reads three positions, 0 through 2, while the count check receives 2. An array that
            ' passes the check with fewer than three entries fails with IndexOutOfRangeException
            ' at the first missing index.
            Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(2, dataListRowValues, MatchingGiftConditionsList.SpecId)
            Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            Me._MATCHINGGIFTCONDITIONTYPE = dataListRowValues(1)
            Me._INUSE = DataListUtility.DataListStringValueToBool(dataListRowValues(2))
        End Sub

    End Class
#End Region

#End Region 'Generated DataLists
End Namespace
