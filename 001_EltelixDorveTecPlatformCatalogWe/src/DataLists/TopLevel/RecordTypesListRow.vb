' Holds one row of the record types list. The Friend constructor fills it from the server's string
' array. ID becomes a Guid and DATEADDED a nullable date through DataListUtility, while NAME,
' BASETABLENAME and DEFAULTSEARCHLIST stay as strings. The public constructor and setters let a
' row be built by hand.
Namespace DataLists.TopLevel

    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RecordTypesListRow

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

        Private _BASETABLENAME As String
        Public Property [BASETABLENAME]() As String
            Get
                Return _BASETABLENAME
            End Get
            Set(ByVal value As String)
                _BASETABLENAME = value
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

        Private _DATEADDED As System.Nullable(Of System.DateTime)
        Public Property DATEADDED() As System.Nullable(Of System.DateTime)
            Get
                Return _DATEADDED
            End Get
            Set(ByVal value As System.Nullable(Of System.DateTime))
                _DATEADDED = value
            End Set
        End Property

        ''' <summary>
        ''' Lets a row be created empty and filled through the setters.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Called only through RecordTypesList.CreateListRow. Each property is tied to a fixed
        ''' array position.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues As String())
            ' Runs the shared check with 4 and this list's SpecId before any reads. The reads use
            ' positions 0 through 4, so the array needs at least five entries, or indexing throws
            ' IndexOutOfRangeException.
            Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(4, dataListRowValues, RecordTypesList.SpecId)
            _ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            _NAME = dataListRowValues(1)
            _BASETABLENAME = dataListRowValues(2)
            _DEFAULTSEARCHLIST = dataListRowValues(3)
            ' Column 4 is converted to a nullable date, so DATEADDED can come back with no value.
            _DATEADDED = DataListUtility.DataListStringValueToDate(dataListRowValues(4))
        End Sub

    End Class

End Namespace
