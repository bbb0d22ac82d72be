' Holds one row of the queue process status list, built from the server's string array by the
' Friend constructor. Only ID, Started and Ended are converted, through DataListUtility. Duration,
' the record counts, the server name and the enable flags are kept exactly as the server returned
' them. The public constructor and setters let a row be built or changed by hand.
Namespace DataLists.TopLevel

    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class QueueProcessStatusListRow

        Private _ID As System.Guid
        Public Property ID() As System.Guid
            Get
                Return _ID
            End Get
            Set(ByVal value As System.Guid)
                _ID = value
            End Set
        End Property

        Private _Process_name As String
        Public Property [Process_name]() As String
            Get
                Return _Process_name
            End Get
            Set(ByVal value As String)
                _Process_name = value
            End Set
        End Property

        Private _Status As String
        Public Property Status() As String
            Get
                Return _Status
            End Get
            Set(ByVal value As String)
                _Status = value
            End Set
        End Property

        Private _Status_message As String
        Public Property [Status_message]() As String
            Get
                Return _Status_message
            End Get
            Set(ByVal value As String)
                _Status_message = value
            End Set
        End Property

        Private _Started_by As String
        Public Property [Started_by]() As String
            Get
                Return _Started_by
            End Get
            Set(ByVal value As String)
                _Started_by = value
            End Set
        End Property

        Private _Started As System.Nullable(Of System.DateTime)
        Public Property Started() As System.Nullable(Of System.DateTime)
            Get
                Return _Started
            End Get
            Set(ByVal value As System.Nullable(Of System.DateTime))
                _Started = value
            End Set
        End Property

        Private _Ended As System.Nullable(Of System.DateTime)
        Public Property Ended() As System.Nullable(Of System.DateTime)
            Get
                Return _Ended
            End Get
            Set(ByVal value As System.Nullable(Of System.DateTime))
                _Ended = value
            End Set
        End Property

        ''' <summary>
        ''' Kept as the raw string from column 7. No time span is parsed here.
        ''' </summary>
        Private _Duration As String
        Public Property Duration() As String
            Get
                Return _Duration
            End Get
            Set(ByVal value As String)
                _Duration = value
            End Set
        End Property

        ''' <summary>
        ''' Record counts stay as strings, so code that needs numbers must parse them and deal with
        ''' empty or non-numeric text itself.
        ''' </summary>
        Private _Number_of_records_processed As String
        Public Property [Number_of_records_processed]() As String
            Get
                Return _Number_of_records_processed
            End Get
            Set(ByVal value As String)
                _Number_of_records_processed = value
            End Set
        End Property

        Private _Number_of_exception_records As String
        Public Property [Number_of_exception_records]() As String
            Get
                Return _Number_of_exception_records
            End Get
            Set(ByVal value As String)
                _Number_of_exception_records = value
            End Set
        End Property

        Private _Total_count As String
        Public Property [Total_count]() As String
            Get
                Return _Total_count
            End Get
            Set(ByVal value As String)
                _Total_count = value
            End Set
        End Property

        Private _Server_name As String
        Public Property [Server_name]() As String
            Get
                Return _Server_name
            End Get
            Set(ByVal value As String)
                _Server_name = value
            End Set
        End Property

        Private _ImageKey As String
        Public Property [ImageKey]() As String
            Get
                Return _ImageKey
            End Get
            Set(ByVal value As String)
                _ImageKey = value
            End Set
        End Property

        ''' <summary>
        ''' Stored as text from column 13, not as a Boolean. The same holds for the Enable flags
        ''' below.
        ''' </summary>
        Private _Completed As String
        Public Property [Completed]() As String
            Get
                Return _Completed
            End Get
            Set(ByVal value As String)
                _Completed = value
            End Set
        End Property

        Private _EnableDownload As String
        Public Property [EnableDownload]() As String
            Get
                Return _EnableDownload
            End Get
            Set(ByVal value As String)
                _EnableDownload = value
            End Set
        End Property

        Private _EnableLetterMailMerge As String
        Public Property [EnableLetterMailMerge]() As String
            Get
                Return _EnableLetterMailMerge
            End Get
            Set(ByVal value As String)
                _EnableLetterMailMerge = value
            End Set
        End Property

        Private _EnableLabelMailMerge As String
        Public Property [EnableLabelMailMerge]() As String
            Get
                Return _EnableLabelMailMerge
            End Get
            Set(ByVal value As String)
                _EnableLabelMailMerge = value
            End Set
        End Property

        ''' <summary>
        ''' Lets a row be created empty and filled through the setters.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Called only through QueueProcessStatusList.CreateListRow. Each value's position in the
        ''' array decides which property it fills, so columns cannot be reordered here alone.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues As String())
            ' Runs the shared column-count check with 16 and this list's SpecId before any reads.
            ' The reads then use positions 0 through 16, so the array needs at least seventeen
            ' entries, or indexing throws IndexOutOfRangeException.
            Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(16, dataListRowValues, QueueProcessStatusList.SpecId)
            ' The Guid conversion is left to DataListUtility.
            _ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            _Process_name = dataListRowValues(1)
            _Status = dataListRowValues(2)
            _Status_message = dataListRowValues(3)
            _Started_by = dataListRowValues(4)
            ' Started and Ended go through the same date conversion into nullable dates, so either
            ' can come back with no value.
            _Started = DataListUtility.DataListStringValueToDate(dataListRowValues(5))
            _Ended = DataListUtility.DataListStringValueToDate(dataListRowValues(6))
            _Duration = dataListRowValues(7)
            _Number_of_records_processed = dataListRowValues(8)
            _Number_of_exception_records = dataListRowValues(9)
            _Total_count = dataListRowValues(10)
            _Server_name = dataListRowValues(11)
            _ImageKey = dataListRowValues(12)
            _Completed = dataListRowValues(13)
            _EnableDownload = dataListRowValues(14)
            _EnableLetterMailMerge = dataListRowValues(15)
            ' Column 16 is the last one read.
            _EnableLabelMailMerge = dataListRowValues(16)
        End Sub

    End Class

End Namespace
