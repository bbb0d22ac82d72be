' Holds one row of the record type default search list. The Friend constructor converts ID and
' DEFAULTSEARCHLISTID to Guids through DataListUtility and keeps NAME and DEFAULTSEARCHLIST as
' strings.
Namespace DataLists.TopLevel

    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RecordTypesDefaultSearchDataListRow

        Private _ID As System.Guid
        Public Property ID() As System.Guid
            Get
                Return _ID
            End Get
            Set(ByVal value As System.Guid)
                _ID = value
            End Set
        End Property

        Private _NAME As String
        Public Property NAME() As String
            Get
                Return _NAME
            End Get
            Set(ByVal value As String)
                _NAME = value
            End Set
        End Property

        Private _DEFAULTSEARCHLISTID As System.Guid
        Public Property DEFAULTSEARCHLISTID() As System.Guid
            Get
                Return _DEFAULTSEARCHLISTID
            End Get
            Set(ByVal value As System.Guid)
                _DEFAULTSEARCHLISTID = value
            End Set
        End Property

        Private _DEFAULTSEARCHLIST As String
        Public Property [DEFAULTSEARCHLIST]() As String
            Get
                Return _DEFAULTSEARCHLIST
            End Get
            Set(ByVal value As String)
                _DEFAULTSEARCHLIST = value
            End Set
        End Property

        ''' <summary>
        ''' Lets a row be created empty and filled through the setters.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Called only through RecordTypesDefaultSearchDataList.CreateListRow, and it depends on a
        ''' fixed column order.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues As String())
            ' Runs the shared check with 3 and this list's SpecId before any reads. The reads use
            ' positions 0 through 3, so the array needs at least four entries, or indexing throws
            ' IndexOutOfRangeException.
            Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(3, dataListRowValues, RecordTypesDefaultSearchDataList.SpecId)
            _ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            _NAME = dataListRowValues(1)
            ' The Guid in column 2 goes with the text in column 3. Both are filled from the same
            ' server row.
            _DEFAULTSEARCHLISTID = DataListUtility.DataListStringValueToGuid(dataListRowValues(2))
            _DEFAULTSEARCHLIST = dataListRowValues(3)
        End Sub

    End Class

End Namespace
