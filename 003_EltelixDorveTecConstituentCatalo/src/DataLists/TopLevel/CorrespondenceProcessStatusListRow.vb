' Typed row for the correspondence process status list, built from one string array per result
' row. The Friend constructor is called through CorrespondenceProcessStatusList.CreateListRow. It
' runs the column-count check with that list's SpecId, then assigns twenty-one positions in order:
' three become Guids, two become nullable Dates, and the other sixteen stay as raw strings.
' Counters such as Number_of_records_processed and flags such as Completed or EnableDownload are
' therefore text, and any numeric or Boolean reading is up to the caller. The public parameterless
' constructor gives a row whose fields hold their defaults.
Imports System.Runtime.CompilerServices
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
     System.SerializableAttribute()>  _
    Public NotInheritable Class CorrespondenceProcessStatusListRow
        
        Private _ID As System.Guid
        
        Private _Process_name As String
        
        Private _Status As String
        
        Private _Status_message As String
        
        Private _Started_by As String
        
        ''' <summary>
        ''' This is held as a Nullable(Of Date), so a row can carry a start time without an end
        ''' time. Both Started and Ended are set from DataListStringValueToDate.
        ''' </summary>
        Private _Started As System.Nullable(Of Date)
        
        Private _Ended As System.Nullable(Of Date)
        
        ''' <summary>
        ''' Duration is kept as the text taken from the row, not as a TimeSpan. It is not computed
        ''' here from Started and Ended.
        ''' </summary>
        Private _Duration As String
        
        ''' <summary>
        ''' This and the next two counts are strings, so parse them before comparing or summing. As
        ''' text, "9" sorts after "10".
        ''' </summary>
        Private _Number_of_records_processed As String
        
        Private _Number_of_exception_records As String
        
        Private _Total_count As String
        
        Private _Server_name As String
        
        Private _ImageKey As String
        
        ''' <summary>
        ''' Completed and the four Enable flags are strings, not Booleans. By contrast, ISACTIVE on
        ''' the process list row goes through DataListStringValueToBool.
        ''' </summary>
        Private _Completed As String
        
        Private _EnableDownload As String
        
        Private _EnableLetterMailMerge As String
        
        Private _EnableLabelMailMerge As String
        
        Private _EnableMultipleLetterMailMerge As String
        
        Private _PARAMETERSETNAME As String
        
        ''' <summary>
        ''' The last two positions in the array, 19 and 20, become this Guid and PARAMETERSETID.
        ''' </summary>
        Private _BUSINESSPROCESSCATALOGID As System.Guid
        
        Private _PARAMETERSETID As System.Guid
        
        Public Property ID As System.Guid
            Get
                Return Me._ID
            End Get
            Set
                Me._ID = value
            End Set
        End Property
        
        Public Property Process_name As String
            Get
                Return Me._Process_name
            End Get
            Set
                Me._Process_name = value
            End Set
        End Property
        
        Public Property Status As String
            Get
                Return Me._Status
            End Get
            Set
                Me._Status = value
            End Set
        End Property
        
        Public Property Status_message As String
            Get
                Return Me._Status_message
            End Get
            Set
                Me._Status_message = value
            End Set
        End Property
        
        Public Property Started_by As String
            Get
                Return Me._Started_by
            End Get
            Set
                Me._Started_by = value
            End Set
        End Property
        
        Public Property Started As System.Nullable(Of Date)
            Get
                Return Me._Started
            End Get
            Set
                Me._Started = value
            End Set
        End Property
        
        Public Property Ended As System.Nullable(Of Date)
            Get
                Return Me._Ended
            End Get
            Set
                Me._Ended = value
            End Set
        End Property
        
        Public Property Duration As String
            Get
                Return Me._Duration
            End Get
            Set
                Me._Duration = value
            End Set
        End Property
        
        Public Property Number_of_records_processed As String
            Get
                Return Me._Number_of_records_processed
            End Get
            Set
                Me._Number_of_records_processed = value
            End Set
        End Property
        
        Public Property Number_of_exception_records As String
            Get
                Return Me._Number_of_exception_records
            End Get
            Set
                Me._Number_of_exception_records = value
            End Set
        End Property
        
        Public Property Total_count As String
            Get
                Return Me._Total_count
            End Get
            Set
                Me._Total_count = value
            End Set
        End Property
        
        Public Property Server_name As String
            Get
                Return Me._Server_name
            End Get
            Set
                Me._Server_name = value
            End Set
        End Property
        
        Public Property ImageKey As String
            Get
                Return Me._ImageKey
            End Get
            Set
                Me._ImageKey = value
            End Set
        End Property
        
        Public Property Completed As String
            Get
                Return Me._Completed
            End Get
            Set
                Me._Completed = value
            End Set
        End Property
        
        Public Property EnableDownload As String
            Get
                Return Me._EnableDownload
            End Get
            Set
                Me._EnableDownload = value
            End Set
        End Property
        
        Public Property EnableLetterMailMerge As String
            Get
                Return Me._EnableLetterMailMerge
            End Get
            Set
                Me._EnableLetterMailMerge = value
            End Set
        End Property
        
        Public Property EnableLabelMailMerge As String
            Get
                Return Me._EnableLabelMailMerge
            End Get
            Set
                Me._EnableLabelMailMerge = value
            End Set
        End Property
        
        Public Property EnableMultipleLetterMailMerge As String
            Get
                Return Me._EnableMultipleLetterMailMerge
            End Get
            Set
                Me._EnableMultipleLetterMailMerge = value
            End Set
        End Property
        
        Public Property PARAMETERSETNAME As String
            Get
                Return Me._PARAMETERSETNAME
            End Get
            Set
                Me._PARAMETERSETNAME = value
            End Set
        End Property
        
        Public Property BUSINESSPROCESSCATALOGID As System.Guid
            Get
                Return Me._BUSINESSPROCESSCATALOGID
            End Get
            Set
                Me._BUSINESSPROCESSCATALOGID = value
            End Set
        End Property
        
        Public Property PARAMETERSETID As System.Guid
            Get
                Return Me._PARAMETERSETID
            End Get
            Set
                Me._PARAMETERSETID = value
            End Set
        End Property
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Friend Sub New(ByVal dataListRowValues() As String)
            MyBase.New
            ' The number passed here is 20, equal to the highest index read below. Reading index
            ' 20 needs an array of at least twenty-one entries; with fewer, the final assignments
            ' throw IndexOutOfRangeException.
            DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(20, dataListRowValues, CorrespondenceProcessStatusList.SpecId)
            ' Every index is fixed to the list's column order. For example, 7 is Duration and 13
            ' is Completed, so a column inserted into the array shifts all later properties.
            Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            Me._Process_name = dataListRowValues(1)
            Me._Status = dataListRowValues(2)
            Me._Status_message = dataListRowValues(3)
            Me._Started_by = dataListRowValues(4)
            ' Positions 5 and 6 go through DataListUtility's date conversion into the nullable
            ' Started and Ended fields. Every other non-Guid position is copied without change.
            Me._Started = DataListUtility.DataListStringValueToDate(dataListRowValues(5))
            Me._Ended = DataListUtility.DataListStringValueToDate(dataListRowValues(6))
            Me._Duration = dataListRowValues(7)
            Me._Number_of_records_processed = dataListRowValues(8)
            Me._Number_of_exception_records = dataListRowValues(9)
            Me._Total_count = dataListRowValues(10)
            Me._Server_name = dataListRowValues(11)
            Me._ImageKey = dataListRowValues(12)
            Me._Completed = dataListRowValues(13)
            Me._EnableDownload = dataListRowValues(14)
            Me._EnableLetterMailMerge = dataListRowValues(15)
            Me._EnableLabelMailMerge = dataListRowValues(16)
            Me._EnableMultipleLetterMailMerge = dataListRowValues(17)
            Me._PARAMETERSETNAME = dataListRowValues(18)
            ' The final two positions are converted to Guids, matching the first position, ID.
            Me._BUSINESSPROCESSCATALOGID = DataListUtility.DataListStringValueToGuid(dataListRowValues(19))
            Me._PARAMETERSETID = DataListUtility.DataListStringValueToGuid(dataListRowValues(20))
        End Sub
    End Class
End Namespace
