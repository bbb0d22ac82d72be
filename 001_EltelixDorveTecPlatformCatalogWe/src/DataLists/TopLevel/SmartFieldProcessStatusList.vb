' Loads a data list of smart field process runs and maps each returned row into a
' SmartFieldProcessStatusListRow with seventeen properties. SmartFieldProcessStatusList creates
' the request for SpecId and optionally sets Parameters from a
' SmartFieldProcessStatusListFilterData. It then passes the request, with the shared row factory,
' to DataListServices.GetListRows. Only three columns are converted while parsing, the ID and the
' two timestamps. Everything else, including the counts, the duration and the Completed and Enable
' columns, stays as the text the service returned.
Imports Eltelix.DorveTec.WebAPI


Namespace DataLists.TopLevel
	
	
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class SmartFieldProcessStatusList
        
        ''' <summary>
        ''' Used by CreateRequest and by the column-count check in the row constructor, so requests
        ''' and parsing refer to the same spec.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid
        
        ''' <summary>
        ''' Built once when the class is initialized; every GetRows call hands this same delegate to
        ''' GetListRows.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As Global.Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of SmartFieldProcessStatusListRow) = AddressOf CreateListRow
        
        ''' <summary>
        ''' Private so the class cannot be instantiated; every member is Shared.
        ''' </summary>
        Private Sub New()
            
        End Sub

        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property
        
        ''' <summary>
        ''' Only forwards the array to the Friend constructor, which does all the column work.
        ''' </summary>
        Private Shared Function CreateListRow(ByVal rowValues() As String) As SmartFieldProcessStatusListRow
            Return New SmartFieldProcessStatusListRow(rowValues)
        End Function
        
        Public Shared Function CreateRequest(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
            Return Global.Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function
        
        ''' <summary>
        ''' A non-null filter's BuildDataFormItemForFilter result replaces Parameters, while Nothing
        ''' leaves the request as CreateRequest built it.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal filter As SmartFieldProcessStatusListFilterData) As SmartFieldProcessStatusListRow()
            Dim request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = SmartFieldProcessStatusList.CreateRequest(provider)
            If (Not (filter) Is Nothing) Then
                request.Parameters = filter.BuildDataFormItemForFilter
            End If
            Return SmartFieldProcessStatusList.GetRows(provider, request)
        End Function
        
        ''' <summary>
        ''' Both GetRows overloads end here; callers can also pass a request they changed after
        ''' CreateRequest.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As SmartFieldProcessStatusListRow()
            Return Global.Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of SmartFieldProcessStatusListRow)(provider, _rowFactoryDelegate, request)
        End Function
    End Class
    
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class SmartFieldProcessStatusListRow
        
        Private _ID As System.Guid
        
        Private _Process_name As String
        
        Private _Status As String
        
        Private _Status_message As String
        
        Private _Started_by As String
        
        ''' <summary>
        ''' Both timestamps are Nullable DateTime values filled by DataListStringValueToDate, so
        ''' either can be Nothing in a row.
        ''' </summary>
        Private _Started_on As System.Nullable(Of System.DateTime)
        
        Private _Ended_on As System.Nullable(Of System.DateTime)
        
        ''' <summary>
        ''' Text, not a TimeSpan, and copied from column 7 rather than computed from Started_on and
        ''' Ended_on.
        ''' </summary>
        Private _Duration As String
        
        ''' <summary>
        ''' The three count columns are Strings, so sums or comparisons need parsing by the caller.
        ''' For example, "12" sorts before "9" as text although 12 is the larger number.
        ''' </summary>
        Private _Number_of_records_processed As String
        
        Private _Number_of_exception_records As String
        
        Private _Total_count As String
        
        Private _Server_name As String
        
        ''' <summary>
        ''' Text copied from column 12; nothing here maps it to an image.
        ''' </summary>
        Private _ImageKey As String
        
        ''' <summary>
        ''' Completed and the three Enable fields are kept as text, so tests against them must
        ''' compare strings rather than Booleans.
        ''' </summary>
        Private _Completed As String
        
        Private _EnableDownload As String
        
        Private _EnableLetterMailMerge As String
        
        Private _EnableLabelMailMerge As String
        
        ''' <summary>
        ''' Leaves every field at its type default, for callers building rows without a server
        ''' response.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Seventeen values, indexes 0 to 16, are assigned strictly by position: 0 is ID, 1 to 4
        ''' the name, status, message and starter, and 5 and 6 the dates. Then come 7 to 11 for
        ''' duration, counts and server, 12 ImageKey, 13 Completed and 14 to 16 the Enable columns.
        ''' A change in the list's column order shifts every field after it.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues() As String)
            MyBase.New
            ' Runs before index 0 is read, with 16, the highest index used below.
            Global.Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(16, dataListRowValues, SmartFieldProcessStatusList.SpecId)
            _ID = Eltelix.DorveTec.DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
            _Process_name = dataListRowValues(1)
            _Status = dataListRowValues(2)
            _Status_message = dataListRowValues(3)
            _Started_by = dataListRowValues(4)
            _Started_on = Eltelix.DorveTec.DataListUtility.DataListStringValueToDate(dataListRowValues(5))
            _Ended_on = Eltelix.DorveTec.DataListUtility.DataListStringValueToDate(dataListRowValues(6))
            _Duration = dataListRowValues(7)
            _Number_of_records_processed = dataListRowValues(8)
            _Number_of_exception_records = dataListRowValues(9)
            _Total_count = dataListRowValues(10)
            _Server_name = dataListRowValues(11)
            _ImageKey = dataListRowValues(12)
            _Completed = dataListRowValues(13)
            _EnableDownload = dataListRowValues(14)
            _EnableLetterMailMerge = dataListRowValues(15)
            _EnableLabelMailMerge = dataListRowValues(16)
        End Sub
        
        Public Property ID() As System.Guid
            Get
                Return _ID
            End Get
            Set
                _ID = value
            End Set
        End Property
        
        Public Property Process_name() As String
            Get
                Return _Process_name
            End Get
            Set
                _Process_name = value
            End Set
        End Property
        
        Public Property Status() As String
            Get
                Return _Status
            End Get
            Set
                _Status = value
            End Set
        End Property
        
        Public Property Status_message() As String
            Get
                Return _Status_message
            End Get
            Set
                _Status_message = value
            End Set
        End Property
        
        Public Property Started_by() As String
            Get
                Return _Started_by
            End Get
            Set
                _Started_by = value
            End Set
        End Property
        
        Public Property Started_on() As System.Nullable(Of System.DateTime)
            Get
                Return _Started_on
            End Get
            Set
                _Started_on = value
            End Set
        End Property
        
        Public Property Ended_on() As System.Nullable(Of System.DateTime)
            Get
                Return _Ended_on
            End Get
            Set
                _Ended_on = value
            End Set
        End Property
        
        Public Property Duration() As String
            Get
                Return _Duration
            End Get
            Set
                _Duration = value
            End Set
        End Property
        
        Public Property Number_of_records_processed() As String
            Get
                Return _Number_of_records_processed
            End Get
            Set
                _Number_of_records_processed = value
            End Set
        End Property
        
        Public Property Number_of_exception_records() As String
            Get
                Return _Number_of_exception_records
            End Get
            Set
                _Number_of_exception_records = value
            End Set
        End Property
        
        Public Property Total_count() As String
            Get
                Return _Total_count
            End Get
            Set
                _Total_count = value
            End Set
        End Property
        
        Public Property Server_name() As String
            Get
                Return _Server_name
            End Get
            Set
                _Server_name = value
            End Set
        End Property
        
        Public Property ImageKey() As String
            Get
                Return _ImageKey
            End Get
            Set
                _ImageKey = value
            End Set
        End Property
        
        Public Property Completed() As String
            Get
                Return _Completed
            End Get
            Set
                _Completed = value
            End Set
        End Property
        
        Public Property EnableDownload() As String
            Get
                Return _EnableDownload
            End Get
            Set
                _EnableDownload = value
            End Set
        End Property
        
        Public Property EnableLetterMailMerge() As String
            Get
                Return _EnableLetterMailMerge
            End Get
            Set
                _EnableLetterMailMerge = value
            End Set
        End Property
        
        Public Property EnableLabelMailMerge() As String
            Get
                Return _EnableLabelMailMerge
            End Get
            Set
                _EnableLabelMailMerge = value
            End Set
        End Property
    End Class
End Namespace
