' Holds one row of the queue process list. The Friend constructor fills it from the string array
' returned by the server: ID and OWNERID become Guids, Date_added becomes a nullable date, and the
' other columns stay as strings. The public constructor and setters let a row be built or changed
' by hand.
Namespace DataLists.TopLevel

    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class QueueProcessListRow

        Private _ID As System.Guid
        Public Property ID() As System.Guid
            Get
                Return _ID
            End Get
            Set(ByVal value As System.Guid)
                _ID = value
            End Set
        End Property

        Private _Name As String
        Public Property [Name]() As String
            Get
                Return _Name
            End Get
            Set(ByVal value As String)
                _Name = value
            End Set
        End Property

        Private _Description As String
        Public Property Description() As String
            Get
                Return _Description
            End Get
            Set(ByVal value As String)
                _Description = value
            End Set
        End Property

        Private _Date_added As System.Nullable(Of System.DateTime)
        Public Property [Date_added]() As System.Nullable(Of System.DateTime)
            Get
                Return _Date_added
            End Get
            Set(ByVal value As System.Nullable(Of System.DateTime))
                _Date_added = value
            End Set
        End Property

        Private _Added_by As String
        Public Property [Added_by]() As String
            Get
                Return _Added_by
            End Get
            Set(ByVal value As String)
                _Added_by = value
            End Set
        End Property

        Private _OWNERID As System.Guid
        Public Property OWNERID() As System.Guid
            Get
                Return _OWNERID
            End Get
            Set(ByVal value As System.Guid)
                _OWNERID = value
            End Set
        End Property

        Private _SITES As String
        Public Property SITES() As String
            Get
                Return _SITES
            End Get
            Set(ByVal value As String)
                _SITES = value
            End Set
        End Property

        Private _IMAGEKEY As String
        Public Property IMAGEKEY() As String
            Get
                Return _IMAGEKEY
            End Get
            Set(ByVal value As String)
                _IMAGEKEY = value
            End Set
        End Property

        ''' <summary>
        ''' Lets a row be created empty and filled through the property setters.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Called only through QueueProcessList.CreateListRow. The column position of each value
        ''' sets which property it lands in.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues As String())
            ' Runs the shared column-count check with 7 and this list's SpecId before any value is
            ' read. The reads below use positions 0 through 7, so the array needs at least eight
            ' entries, or indexing throws IndexOutOfRangeException.
            Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(7, dataListRowValues, QueueProcessList.SpecId)
            ' Conversions are left to DataListUtility. Only columns 0, 3 and 5 go through it.
            _ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            _Name = dataListRowValues(1)
            _Description = dataListRowValues(2)
            _Date_added = DataListUtility.DataListStringValueToDate(dataListRowValues(3))
            _Added_by = dataListRowValues(4)
            _OWNERID = DataListUtility.DataListStringValueToGuid(dataListRowValues(5))
            _SITES = dataListRowValues(6)
            ' IMAGEKEY is the last column read, at position 7.
            _IMAGEKEY = dataListRowValues(7)
        End Sub

    End Class

End Namespace
