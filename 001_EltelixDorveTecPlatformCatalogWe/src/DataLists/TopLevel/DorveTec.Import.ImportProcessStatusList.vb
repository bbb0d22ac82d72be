' Runs the import process status list through the web API and maps each result row to a typed
' ImportProcessStatusListRow. The shared constructor fixes the list's spec ID and a row-factory
' delegate. CreateRequest starts a load request for that spec ID, the filter overload of GetRows
' attaches the filter's parameters, and the request overload hands the provider, delegate and
' request to DataListServices.GetListRows. The row constructor checks the column count and copies
' each value by position, converting the ID and the two dates.
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel

#Region "Containing class of static methods and properties"

	''' <summary>
	''' All state lives in two read-only shared fields, assigned once by the shared constructor and
	''' not changed afterward.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ImportProcessStatusList

		Private Shared ReadOnly _specId As Guid
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ImportProcessStatusListRow)

		''' <summary>
		''' Runs before any shared member is first used, so SpecId and the delegate are set before
		''' CreateRequest or GetRows can read them.
		''' </summary>
		Shared Sub New()
			_specId = New Guid("b7d6c0ad-ee43-4fb5-a491-f10729d15186")
			_rowFactoryDelegate = New DataListRowFactoryDelegate(Of ImportProcessStatusListRow)(AddressOf CreateListRow)
		End Sub

		''' <summary>Private Constructor so this class cannot be instantiated</summary>
		Private Sub New()
		End Sub

		''' <summary>The Spec ID for this data list</summary>
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>
		''' Adapts the row's Friend constructor to the delegate type and is reached only through
		''' _rowFactoryDelegate; an exception from the row constructor, such as a failed
		''' column-count check, propagates out of it.
		''' </summary>
		Private Shared Function CreateListRow(ByVal rowValues() As String) As ImportProcessStatusListRow
			Return New ImportProcessStatusListRow(rowValues)
		End Function

		''' <summary>Creates the initial request for this data list. Add filters, etc.
		''' to the request and pass it into GetRows to get the data</summary>
		Public Shared Function CreateRequest( _
		 ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) _
		 As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
			' The request is tied to this list only through the SpecId passed here.
			Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function

		''' <summary>Runs the list with the provided filter data (can be Nothing)''' and returns the result rows.</summary>
		''' <param name="provider">The provider to use to run the list</param>
		''' <param name="filter">The filter to use or Nothing if no filter.</param>
		''' <returns>An array of list row objects</returns>
		Public Shared Function GetRows( _
		 ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
		 ByVal filter As ImportProcessStatusListFilterData) As ImportProcessStatusListRow()
			' A new request is made on each call, so parameters set by an earlier call are not
			' carried over.
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
			' With no filter, Parameters keeps whatever CreateDataListLoadRequest set; with a
			' filter whose item has no values, BuildDataFormItemForFilter returns Nothing and
			' Parameters becomes Nothing.
			If Not filter Is Nothing Then request.Parameters = filter.BuildDataFormItemForFilter()
			' The request variable is typed DataListLoadRequest, so this resolves to the other
			' overload; a literal Nothing as the second argument would match both overloads and
			' fail to compile.
			Return GetRows(provider, request)
		End Function

		''' <summary>Runs the list with the provided request (and allows you to make changes 
		''' to the request) and returns the result rows.</summary>
		''' <param name="provider">The provider to use to run the list</param>
		''' <param name="request">The request to use</param>
		''' <returns>An array of list row objects</returns>
		Public Shared Function GetRows( _
		 ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
		 ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) _
		 As ImportProcessStatusListRow()
			' Both overloads end here, and the same shared delegate is reused for every call.
			Return DataListServices.GetListRows(Of ImportProcessStatusListRow)(provider, _rowFactoryDelegate, request)
		End Function

	End Class

#End Region

#Region "Row class that represents a row within this list"

	''' <summary>
	''' Serializable snapshot of one status row; apart from ID, Started and Ended, every column is
	''' kept as the text received, including counts and flags.
	''' </summary>
	<Serializable()> _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ImportProcessStatusListRow

		''' <summary>
		''' Field order matches the column positions 0 through 16 read by the array constructor.
		''' </summary>
		Private _ID As Guid
		Private _Process_name As String
		Private _Status As String
		Private _Status_message As String
		Private _Started_by As String
		Private _Started As Nullable(Of Date)
		Private _Ended As Nullable(Of Date)
		Private _Duration As String
		Private _Number_of_records_processed As String
		Private _Number_of_exception_records As String
		Private _Total_count As String
		Private _Server_name As String
		Private _ImageKey As String
		Private _Completed As String
		Private _EnableDownload As String
		Private _EnableLetterMailMerge As String
		Private _EnableLabelMailMerge As String

		''' <summary>
		''' Leaves every field at its type default; only the string-array constructor fills them
		''' from list output.
		''' </summary>
		Public Sub New()
		End Sub

		''' <summary>Helper to convert an array of strings into a data list row instance</summary>
		Friend Sub New(ByVal dataListRowValues() As String)

			' Validation is given 16 and the list's spec ID, while the reads use indexes 0 through
			' 16, so the array needs at least seventeen elements or indexing throws
			' IndexOutOfRangeException.
			DataListServices.ValidateDataListOutputColumnCount(16, dataListRowValues, ImportProcessStatusList.SpecId)

			_ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			_Process_name = dataListRowValues(1)
			_Status = dataListRowValues(2)
			_Status_message = dataListRowValues(3)
			_Started_by = dataListRowValues(4)
			' Started and Ended are the only date columns, and both fields are nullable.
			_Started = DataListUtility.DataListStringValueToDate(dataListRowValues(5))
			_Ended = DataListUtility.DataListStringValueToDate(dataListRowValues(6))
			_Duration = dataListRowValues(7)
			' The counts stay strings exactly as received, so callers must parse them before doing
			' arithmetic.
			_Number_of_records_processed = dataListRowValues(8)
			_Number_of_exception_records = dataListRowValues(9)
			_Total_count = dataListRowValues(10)
			_Server_name = dataListRowValues(11)
			_ImageKey = dataListRowValues(12)
			' Completed and the three Enable columns also stay text; no Boolean conversion happens
			' here, so compare their contents as strings.
			_Completed = dataListRowValues(13)
			_EnableDownload = dataListRowValues(14)
			_EnableLetterMailMerge = dataListRowValues(15)
			_EnableLabelMailMerge = dataListRowValues(16)

		End Sub

		Public Property ID() As Guid

			Get
				Return _ID
			End Get

			Set(ByVal value As Guid)
				_ID = value
			End Set

		End Property

		Public Property Process_name() As String

			Get
				Return _Process_name
			End Get

			Set(ByVal value As String)
				_Process_name = value
			End Set

		End Property

		Public Property Status() As String

			Get
				Return _Status
			End Get

			Set(ByVal value As String)
				_Status = value
			End Set

		End Property

		Public Property Status_message() As String

			Get
				Return _Status_message
			End Get

			Set(ByVal value As String)
				_Status_message = value
			End Set

		End Property

		Public Property Started_by() As String

			Get
				Return _Started_by
			End Get

			Set(ByVal value As String)
				_Started_by = value
			End Set

		End Property

		''' <summary>
		''' Nullable, so check HasValue before reading Value.
		''' </summary>
		Public Property Started() As Nullable(Of Date)

			Get
				Return _Started
			End Get

			Set(ByVal value As Nullable(Of Date))
				_Started = value
			End Set

		End Property

		Public Property Ended() As Nullable(Of Date)

			Get
				Return _Ended
			End Get

			Set(ByVal value As Nullable(Of Date))
				_Ended = value
			End Set

		End Property

		Public Property Duration() As String

			Get
				Return _Duration
			End Get

			Set(ByVal value As String)
				_Duration = value
			End Set

		End Property

		Public Property Number_of_records_processed() As String

			Get
				Return _Number_of_records_processed
			End Get

			Set(ByVal value As String)
				_Number_of_records_processed = value
			End Set

		End Property

		Public Property Number_of_exception_records() As String

			Get
				Return _Number_of_exception_records
			End Get

			Set(ByVal value As String)
				_Number_of_exception_records = value
			End Set

		End Property

		Public Property Total_count() As String

			Get
				Return _Total_count
			End Get

			Set(ByVal value As String)
				_Total_count = value
			End Set

		End Property

		Public Property Server_name() As String

			Get
				Return _Server_name
			End Get

			Set(ByVal value As String)
				_Server_name = value
			End Set

		End Property

		Public Property ImageKey() As String

			Get
				Return _ImageKey
			End Get

			Set(ByVal value As String)
				_ImageKey = value
			End Set

		End Property

		Public Property Completed() As String

			Get
				Return _Completed
			End Get

			Set(ByVal value As String)
				_Completed = value
			End Set

		End Property

		Public Property EnableDownload() As String

			Get
				Return _EnableDownload
			End Get

			Set(ByVal value As String)
				_EnableDownload = value
			End Set

		End Property

		Public Property EnableLetterMailMerge() As String

			Get
				Return _EnableLetterMailMerge
			End Get

			Set(ByVal value As String)
				_EnableLetterMailMerge = value
			End Set

		End Property

		Public Property EnableLabelMailMerge() As String

			Get
				Return _EnableLabelMailMerge
			End Get

			Set(ByVal value As String)
				_EnableLabelMailMerge = value
			End Set

		End Property

	End Class

#End Region

End Namespace
