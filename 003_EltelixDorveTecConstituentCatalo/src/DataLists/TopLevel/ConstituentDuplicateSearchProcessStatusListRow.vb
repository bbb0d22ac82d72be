' Loads the duplicate search process status data list from the web service and turns each raw
' string row into a typed object. The list class builds a load request keyed by SpecId and
' attaches parameters from the filter class when one is given. It then hands the request and a row
' factory delegate to DataListServices.GetListRows, which uses the factory to build the rows. The
' factory runs the row class's Friend constructor, which copies the server strings into
' properties. The filter contributes a single StatusCode parameter, and the row class holds data
' with no behavior of its own.
#If Not PocketPC Then
Imports System.Collections.Generic
#End If
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports System.Security.Permissions
Imports Eltelix.DorveTec.Security
Namespace DataLists.TopLevel
	''' <summary>
	''' Static entry point for the list; the private constructor blocks instances, so callers work
	''' through the shared SpecId, CreateRequest and GetRows members.
	''' </summary>
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentDuplicateSearchProcessStatusList
		Private Sub New()
		End Sub
		
		''' <summary>
		''' Unique identifier of the <see cref="ConstituentDuplicateSearchProcessStatusList"/> list.
		''' </summary>
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property
		''' <summary>
		''' Shared and ReadOnly, so every request built here carries the same identifier, and the
		''' row constructor passes it along when checking column counts.
		''' </summary>
		Private Shared ReadOnly _specId As System.Guid
		
		''' <summary>
		''' Adapter that matches DataListRowFactoryDelegate, so the shared row helper can create
		''' rows without calling the Friend constructor directly.
		''' </summary>
		Private Shared Function CreateListRow(ByVal rowValues As String()) As ConstituentDuplicateSearchProcessStatusListRow
			Return New ConstituentDuplicateSearchProcessStatusListRow(rowValues)
		End Function
		''' <summary>
		''' Bound once when the type initializes and reused by every GetRows call.
		''' </summary>
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ConstituentDuplicateSearchProcessStatusListRow) = AddressOf CreateListRow
		
		''' <summary>
		''' Creates an DorveTecWebService request to load <see cref="ConstituentDuplicateSearchProcessStatusListRow"/> rows.
		''' </summary>
		''' <returns>
		''' The request can be passed into the web service's 
		'''   <see cref="DorveTecWebService.LoadDataList"/> method.
		''' The service call will return <see cref="ConstituentDuplicateSearchProcessStatusListRow"/> objects
		'''   in its Tag property.
		''' </returns>
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataListLoadRequest
			' Only the list identifier goes into the request. Callers that need parameters set
			' them on the returned request or use the filter overload.
			Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function
		
		''' <summary>
		''' Returns the specified rows from this list.
		''' </summary>
		''' <returns>An array of <see cref="ConstituentDuplicateSearchProcessStatusListRow"/> objects</returns>
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ConstituentDuplicateSearchProcessStatusListFilterData) As ConstituentDuplicateSearchProcessStatusListRow()
			Dim request As ServiceProxy.DataListLoadRequest = CreateRequest(provider)
			' A Nothing filter leaves Parameters unset, so the request goes out unfiltered. A
			' filter whose BuildDataFormItemForFilter returns Nothing has the same effect.
			If (Not (filter) Is Nothing) Then
				request.Parameters = filter.BuildDataFormItemForFilter
			End If
			' Forwards to the request overload, so both paths share one loading route.
			Return GetRows(provider, request)
		End Function
		
		''' <summary>
		''' Returns the specified rows from this list.
		''' </summary>
		''' <returns>An array of ConstituentDuplicateSearchProcessStatusListRow objects</returns>
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataListLoadRequest) As ConstituentDuplicateSearchProcessStatusListRow()
			' Rows are built through _rowFactoryDelegate, so any change to the column layout must
			' be matched in the row's Friend constructor.
			Return DataListServices.GetListRows(Of ConstituentDuplicateSearchProcessStatusListRow)(provider, _rowFactoryDelegate, request)
		End Function
		
	End Class
	''' <summary>
	''' Row data returned by the <see cref="ConstituentDuplicateSearchProcessStatusList"/> list.
	''' </summary>
	<Serializable(), GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentDuplicateSearchProcessStatusListRow
		''' <summary>
		''' Initializes an empty instance of the <see cref="ConstituentDuplicateSearchProcessStatusListRow"/> class.
		''' </summary>
		Public Sub New()
			'Does Nothing.
		End Sub
		
		''' <summary>
		''' Initializes an instance of the <see cref="ConstituentDuplicateSearchProcessStatusListRow"/> class from
		'''   a raw string array containing data returned by the server.
		''' </summary>
		''' <param name="dataListRowValues">Array of raw data.</param>
		Friend Sub New(ByVal dataListRowValues As String())
			' Checks the raw array against the expected column count for this list before any
			' index is read, tagging the check with the list's SpecId.
			DataListServices.ValidateDataListOutputColumnCount(16, dataListRowValues, ConstituentDuplicateSearchProcessStatusList.SpecId)
			' Values are read by fixed position. Index 0 is parsed to a Guid and indices 5 and 6
			' to nullable dates; every other index up to 16 is kept as the raw string.
			_ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			_Process_name = dataListRowValues(1)
			_Status = dataListRowValues(2)
			_Status_message = dataListRowValues(3)
			_Started_by = dataListRowValues(4)
			_Started = DataListUtility.DataListStringValueToDate(dataListRowValues(5))
			_Ended = DataListUtility.DataListStringValueToDate(dataListRowValues(6))
			_Duration = dataListRowValues(7)
			' The counts are stored as text, so a caller doing arithmetic must parse them itself.
			_Number_of_records_processed = dataListRowValues(8)
			_Number_of_exception_records = dataListRowValues(9)
			_Total_count = dataListRowValues(10)
			_Server_name = dataListRowValues(11)
			_ImageKey = dataListRowValues(12)
			' Completed and the three Enable values are not run through DataListStringValueToBool,
			' so callers must compare the text themselves.
			_Completed = dataListRowValues(13)
			_EnableDownload = dataListRowValues(14)
			_EnableLetterMailMerge = dataListRowValues(15)
			_EnableLabelMailMerge = dataListRowValues(16)
		End Sub
		
		''' <summary>
		''' Every row property has a public setter, so callers can build or edit rows by hand after
		''' using the parameterless constructor.
		''' </summary>
		Public Property ID() As System.Guid
			Get
				Return _ID
			End Get
			Set(ByVal Value As System.Guid)
				_ID = Value
			End Set
		End Property
		Private _ID As System.Guid
		
		Public Property Process_name() As String
			Get
				Return _Process_name
			End Get
			Set(ByVal Value As String)
				_Process_name = Value
			End Set
		End Property
		Private _Process_name As String
		
		Public Property Status() As String
			Get
				Return _Status
			End Get
			Set(ByVal Value As String)
				_Status = Value
			End Set
		End Property
		Private _Status As String
		
		Public Property Status_message() As String
			Get
				Return _Status_message
			End Get
			Set(ByVal Value As String)
				_Status_message = Value
			End Set
		End Property
		Private _Status_message As String
		
		Public Property Started_by() As String
			Get
				Return _Started_by
			End Get
			Set(ByVal Value As String)
				_Started_by = Value
			End Set
		End Property
		Private _Started_by As String
		
		Public Property Started() As System.Nullable(Of System.DateTime)
			Get
				Return _Started
			End Get
			Set(ByVal Value As System.Nullable(Of System.DateTime))
				_Started = Value
			End Set
		End Property
		Private _Started As System.Nullable(Of System.DateTime)
		
		Public Property Ended() As System.Nullable(Of System.DateTime)
			Get
				Return _Ended
			End Get
			Set(ByVal Value As System.Nullable(Of System.DateTime))
				_Ended = Value
			End Set
		End Property
		Private _Ended As System.Nullable(Of System.DateTime)
		
		Public Property Duration() As String
			Get
				Return _Duration
			End Get
			Set(ByVal Value As String)
				_Duration = Value
			End Set
		End Property
		Private _Duration As String
		
		Public Property Number_of_records_processed() As String
			Get
				Return _Number_of_records_processed
			End Get
			Set(ByVal Value As String)
				_Number_of_records_processed = Value
			End Set
		End Property
		Private _Number_of_records_processed As String
		
		Public Property Number_of_exception_records() As String
			Get
				Return _Number_of_exception_records
			End Get
			Set(ByVal Value As String)
				_Number_of_exception_records = Value
			End Set
		End Property
		Private _Number_of_exception_records As String
		
		Public Property Total_count() As String
			Get
				Return _Total_count
			End Get
			Set(ByVal Value As String)
				_Total_count = Value
			End Set
		End Property
		Private _Total_count As String
		
		Public Property Server_name() As String
			Get
				Return _Server_name
			End Get
			Set(ByVal Value As String)
				_Server_name = Value
			End Set
		End Property
		Private _Server_name As String
		
		Public Property ImageKey() As String
			Get
				Return _ImageKey
			End Get
			Set(ByVal Value As String)
				_ImageKey = Value
			End Set
		End Property
		Private _ImageKey As String
		
		Public Property Completed() As String
			Get
				Return _Completed
			End Get
			Set(ByVal Value As String)
				_Completed = Value
			End Set
		End Property
		Private _Completed As String
		
		Public Property EnableDownload() As String
			Get
				Return _EnableDownload
			End Get
			Set(ByVal Value As String)
				_EnableDownload = Value
			End Set
		End Property
		Private _EnableDownload As String
		
		Public Property EnableLetterMailMerge() As String
			Get
				Return _EnableLetterMailMerge
			End Get
			Set(ByVal Value As String)
				_EnableLetterMailMerge = Value
			End Set
		End Property
		Private _EnableLetterMailMerge As String
		
		Public Property EnableLabelMailMerge() As String
			Get
				Return _EnableLabelMailMerge
			End Get
			Set(ByVal Value As String)
				_EnableLabelMailMerge = Value
			End Set
		End Property
		Private _EnableLabelMailMerge As String
		
	End Class
	''' <summary>
	''' Filter that applies to the <see cref="ConstituentDuplicateSearchProcessStatusList"/> list.
	''' </summary>
	<Serializable(), GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentDuplicateSearchProcessStatusListFilterData
		''' <summary>
		''' Enum-typed rather than nullable, so it always holds a value. A fresh filter holds
		''' Completed, the enum's zero member.
		''' </summary>
		Public Property StatusCode() As ConstituentDuplicateSearchProcessStatusListFilterData.StatusCodeVALUES
			Get
				Return _StatusCode
			End Get
			Set(ByVal Value As ConstituentDuplicateSearchProcessStatusListFilterData.StatusCodeVALUES)
				_StatusCode = Value
			End Set
		End Property
		Private _StatusCode As ConstituentDuplicateSearchProcessStatusListFilterData.StatusCodeVALUES
		
		''' <summary>
		''' Builds a data form item using entity attributes to represent the runtime parameters.
		''' </summary>
		Friend Function BuildDataFormItemForFilter() As DataFormItem
			Dim item As DataFormItem = New DataFormItem
			' Boxing into Object lets each filter field go through the same SetValueIfNotNull
			' call.
			Dim value As Object = Nothing
			value = Me.StatusCode
			' StatusCode is a value type, so the boxed value is never Nothing. An unset filter
			' therefore still hands over Completed (0).
			item.SetValueIfNotNull("StatusCode", value)
			' Returning Nothing for an empty item lets GetRows send the request with no parameters
			' rather than an empty parameter set.
			If ((item.Values Is Nothing) OrElse (item.Values.Count = 0)) Then
				Return Nothing
			End If
			Return item
		End Function
		''' <summary>
		''' These numbers are what gets boxed into the StatusCode parameter, so renumbering a member
		''' changes the value that is sent.
		''' </summary>
		Public Enum StatusCodeVALUES
			Completed = 0
			Running = 1
			Did_Not_Finish = 2
		End Enum
	End Class
End Namespace
