' Exposes several server data lists as typed .NET classes, each list identified by a fixed spec
' GUID. A Shared list class builds a DataListLoadRequest through DataListServices and may attach
' parameters from a filter class. It then passes the provider, the request and a shared
' row-factory delegate to DataListServices.GetListRows, which returns typed row objects. The
' delegate calls the row class's Friend constructor. That constructor checks the column count
' against the list's SpecId and maps positional string values onto typed fields, using
' DataListUtility for Guid, Boolean and Int32 columns. Filter classes turn their properties into a
' DataFormItem and return Nothing when the item holds no values.
#Region "Imports statements"
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
#End Region

Namespace DataLists.TopLevel


''' <summary>
''' Holds optional parameters for a record-type list and converts them into a DataFormItem.
''' BuildDataFormItemForFilter is Friend, so only code in the same assembly can turn an instance
''' into request parameters. Callers set the public properties.
''' </summary>
<System.Serializable(), System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class RecordTypesListFilterData
	
	''' <summary>
	''' A search string used to match either "Name" prefix or "Display Name" in base table
	''' </summary>
	Private _SEARCHNAME As String
	
	''' <summary>
	''' When set to true returns only record types that have no parent type. A root record type is
	''' the ancestor of all other derived record types for a given base table.
	''' </summary>
	Private _ONLYROOTTYPES As Nullable(Of Boolean) = True
	
	''' <summary>
	''' RecordType list filter for records that became available on or after the specified date
	''' </summary>
	Private _DATAWINDOWOPEN As Nullable(Of Date)
	
	''' <summary>
	''' RecordType list filter for records that could have become available on the specified date
	''' </summary>
	Private _DATAWINDOWCLOSE As Nullable(Of Date)
	
	''' <summary>
	''' A search string used to match either "Name" prefix or "Display Name" in base table
	''' </summary>
	Public Property SEARCHNAME() As String
		Get
			' Plain String rather than Nullable, so an unset search name is simply Nothing.
			Return _SEARCHNAME
		End Get
		Set(ByVal value As String)
			_SEARCHNAME = value
		End Set
	End Property
	
	''' <summary>
	''' When set to true returns only record types that have no parent type. A root record type is
	''' the ancestor of all other derived record types for a given base table.
	''' </summary>
	Public Property ONLYROOTTYPES() As Nullable(Of Boolean)
		Get
			' Starts as True from its field initializer rather than Nothing. A new instance
			' therefore asks for root types only unless a caller assigns False or Nothing.
			Return _ONLYROOTTYPES
		End Get
		Set(ByVal value As Nullable(Of Boolean))
			_ONLYROOTTYPES = value
		End Set
	End Property
	
	''' <summary>
	''' RecordType list filter for records that became available on or after the specified date
	''' </summary>
	Public Property DATAWINDOWOPEN() As Nullable(Of Date)
		Get
			' Nothing here ties DATAWINDOWOPEN to DATAWINDOWCLOSE. Either, both or neither may be
			' set, and no ordering between them is checked before they are passed on.
			Return _DATAWINDOWOPEN
		End Get
		Set(ByVal value As Nullable(Of Date))
			_DATAWINDOWOPEN = value
		End Set
	End Property
	
	''' <summary>
	''' RecordType list filter for records that could have become available on the specified date
	''' </summary>
	Public Property DATAWINDOWCLOSE() As Nullable(Of Date)
		Get
			Return _DATAWINDOWCLOSE
		End Get
		Set(ByVal value As Nullable(Of Date))
			_DATAWINDOWCLOSE = value
		End Set
	End Property
	
	''' <summary>
	''' Builds the request parameters from the four properties under literal keys. Renaming a
	''' property does not change the key its value is sent under. Returns Nothing instead of an
	''' empty item, so the result can be assigned directly to a request's Parameters.
	''' </summary>
	Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		
		Dim dataFormItemToReturn As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		' Typed as Object so each Nullable is boxed. A Nullable without a value boxes to Nothing,
		' while one holding a value boxes to the underlying Boolean or Date.
		Dim dataFormValue As Object = Nothing
		
		dataFormValue = SEARCHNAME
		' Each property is read into the same variable and handed to SetValueIfNotNull in turn.
		' The order of these calls only affects the order in which keys are offered.
		dataFormItemToReturn.SetValueIfNotNull("SEARCHNAME", dataFormValue)
		
		' Because of the True default, a freshly created filter with nothing else set still hands
		' a non-null ONLYROOTTYPES value to SetValueIfNotNull.
		dataFormValue = ONLYROOTTYPES
		dataFormItemToReturn.SetValueIfNotNull("ONLYROOTTYPES", dataFormValue)
		
		dataFormValue = DATAWINDOWOPEN
		' Example: DATAWINDOWOPEN left unset boxes to Nothing here. DATAWINDOWOPEN set to a date
		' boxes to that Date under the key DATAWINDOWOPEN.
		dataFormItemToReturn.SetValueIfNotNull("DATAWINDOWOPEN", dataFormValue)
		
		dataFormValue = DATAWINDOWCLOSE
		dataFormItemToReturn.SetValueIfNotNull("DATAWINDOWCLOSE", dataFormValue)
		
		' The Nothing test comes first, and OrElse short-circuits, so Count is never read on a
		' missing Values collection.
		If (dataFormItemToReturn.Values Is Nothing) OrElse (dataFormItemToReturn.Values.Count = 0) Then
			' Returning Nothing, not an empty item, leaves a request's Parameters as Nothing when
			' the filter contributed no values.
			Return Nothing
		Else
			Return dataFormItemToReturn
		End If
		
	End Function
	
End Class

''' <summary>
''' Contains methods for working with the ReportFolderChildFoldersDataList data list.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ReportFolderChildFoldersDataList
	
	''' <summary>
	''' Fixed identifier of the server list. CreateRequest and the row constructor's column check
	''' both read it through SpecId, so changing it retargets every request and every validation for
	''' this list.
	''' </summary>
	Private Shared ReadOnly _specId As New System.Guid("29ED5C8C-C5AE-4947-9ECF-F78144A112E0")
	''' <summary>
	''' Built once per type from the Private CreateListRow. GetListRows can then construct rows
	''' through the delegate while the factory method itself stays hidden.
	''' </summary>
	Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ReportFolderChildFoldersDataListRow) = AddressOf ReportFolderChildFoldersDataList.CreateListRow
	
	''' <summary>
	''' Private constructor: the class offers only Shared members and cannot be instantiated.
	''' </summary>
	Private Sub New()
	End Sub
	
	''' <summary>
	''' Returns the Shared value set once at type initialization, so every caller sees the same
	''' Guid.
	''' </summary>
	Public Shared ReadOnly Property SpecId() As Guid
		Get
			Return ReportFolderChildFoldersDataList._specId
		End Get
	End Property
	
	''' <summary>
	''' Adapter matching DataListRowFactoryDelegate's signature. All validation and conversion
	''' happen in the row's Friend constructor.
	''' </summary>
	Private Shared Function CreateListRow(ByVal rowValues As String()) As ReportFolderChildFoldersDataListRow
		
		Return New ReportFolderChildFoldersDataListRow(rowValues)
		
	End Function
	
	''' <summary>
	''' Creates a DataListLoadRequest object which you can use to get row data from the ReportFolderChildFoldersDataList data list.
	''' </summary>
	Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
		
		Dim requestToReturn As ServiceProxy.DataListLoadRequest
		' The request carries only the provider and spec ID. This list has no filter class, so
		' nothing here ever sets Parameters.
		requestToReturn = DataListServices.CreateDataListLoadRequest(provider, ReportFolderChildFoldersDataList.SpecId)
		Return requestToReturn
		
	End Function
	
	''' <summary>
	''' Convenience overload that builds a new request on each call and forwards it. Use
	''' CreateRequest plus the two-argument overload to change the request before loading.
	''' </summary>
	Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider) As ReportFolderChildFoldersDataListRow()
		
		Dim listRowRequest As DataListLoadRequest = CreateRequest(provider)
		Return GetRows(provider, listRowRequest)
		
	End Function
	
	''' <summary>
	''' Gets row data from the ReportFolderChildFoldersDataList data list.
	''' </summary>
	Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ReportFolderChildFoldersDataListRow()
		
		Dim rowsToReturn As ReportFolderChildFoldersDataListRow()
		' Passes the shared factory delegate so the result is an array of typed rows rather than
		' raw string arrays.
		rowsToReturn = DataListServices.GetListRows(Of ReportFolderChildFoldersDataListRow)(provider, _rowFactoryDelegate, request)
		Return rowsToReturn
		
	End Function
	
End Class

''' <summary>
''' Typed row for the child-folder list, carrying a single Name column.
''' </summary>
<System.Serializable(), System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ReportFolderChildFoldersDataListRow
	
	Private _Name As String
	
	Public Property Name() As String
		Get
			Return _Name
		End Get
		Set(ByVal value As String)
			_Name = value
		End Set
	End Property
	
	''' <summary>
	''' Public parameterless constructor for callers and serializers. A row built this way gets its
	''' values only through property setters.
	''' </summary>
	Public Sub New()
	End Sub
	
	''' <summary>
	''' Reached only through CreateListRow. Values are read by position, so index 0 must hold the
	''' name.
	''' </summary>
	Friend Sub New(ByVal dataListRowValues As String())
		
		' Each expectedColumnCount in this file equals the highest index its constructor reads,
		' one less than the number of values taken. Here it is 0 with only index 0 read. Adding a
		' column means raising the constant along with the new index.
		Const expectedColumnCount As Int32 = 0
		' Validation runs before any index is read and is tied to this list's SpecId.
		DataListServices.ValidateDataListOutputColumnCount(expectedColumnCount, dataListRowValues, ReportFolderChildFoldersDataList.SpecId)
		
		_Name = dataListRowValues(0)
		
	End Sub
    
End Class

''' <summary>
''' Contains methods for working with the ReportsByAppUserDataList data list.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ReportsByAppUserDataList
	
	''' <summary>
	''' Spec ID of the reports list. CreateRequest and ReportsByAppUserDataListRow's column check
	''' both read it through SpecId.
	''' </summary>
	Private Shared ReadOnly _specId As New System.Guid("699FAEBC-49F8-4B67-8321-143EB87269AB")
	''' <summary>
	''' Same pattern as the other lists: a Shared delegate over the Private CreateListRow, handed to
	''' GetListRows on every load.
	''' </summary>
	Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ReportsByAppUserDataListRow) = AddressOf ReportsByAppUserDataList.CreateListRow
	
	Private Sub New()
	End Sub
	
	Public Shared ReadOnly Property SpecId() As Guid
		Get
			Return ReportsByAppUserDataList._specId
		End Get
	End Property
	
	Private Shared Function CreateListRow(ByVal rowValues As String()) As ReportsByAppUserDataListRow
		
		Return New ReportsByAppUserDataListRow(rowValues)
		
	End Function
	
	''' <summary>
	''' Creates a DataListLoadRequest object which you can use to get row data from the ReportsByAppUserDataList data list.
	''' </summary>
	Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
		
		Dim requestToReturn As ServiceProxy.DataListLoadRequest
		requestToReturn = DataListServices.CreateDataListLoadRequest(provider, ReportsByAppUserDataList.SpecId)
		Return requestToReturn
		
	End Function
	
	''' <summary>
	''' Takes no filter. To send parameters, build a request with CreateRequest, set it up, and pass
	''' it to the other overload.
	''' </summary>
	Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider) As ReportsByAppUserDataListRow()
		
		Dim listRowRequest As DataListLoadRequest = CreateRequest(provider)
		Return GetRows(provider, listRowRequest)
		
	End Function
	
	''' <summary>
	''' Gets row data from the ReportsByAppUserDataList data list.
	''' </summary>
	Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ReportsByAppUserDataListRow()
		
		Dim rowsToReturn As ReportsByAppUserDataListRow()
		' Returns whatever array GetListRows produces, with each element built by
		' ReportsByAppUserDataListRow's Friend constructor.
		rowsToReturn = DataListServices.GetListRows(Of ReportsByAppUserDataListRow)(provider, _rowFactoryDelegate, request)
		Return rowsToReturn
		
	End Function
	
End Class

''' <summary>
''' Typed row with five positional columns: an ID, three text columns and a Boolean flag.
''' </summary>
<System.Serializable(), System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ReportsByAppUserDataListRow
	
	Private _ID As System.Guid
	
	Private _NAME As String
	
	Private _DESCRIPTION As String
	
	Private _FOLDER As String
	
	Private _ISADHOCQUERYREPORT As Boolean
	
	Public Property ID() As System.Guid
		Get
			Return _ID
		End Get
		Set(ByVal value As System.Guid)
			_ID = value
		End Set
	End Property
	
	Public Property NAME() As String
		Get
			Return _NAME
		End Get
		Set(ByVal value As String)
			_NAME = value
		End Set
	End Property
	
	Public Property DESCRIPTION() As String
		Get
			Return _DESCRIPTION
		End Get
		Set(ByVal value As String)
			_DESCRIPTION = value
		End Set
	End Property
	
	Public Property FOLDER() As String
		Get
			Return _FOLDER
		End Get
		Set(ByVal value As String)
			_FOLDER = value
		End Set
	End Property
	
	Public Property ISADHOCQUERYREPORT() As Boolean
		Get
			Return _ISADHOCQUERYREPORT
		End Get
		Set(ByVal value As Boolean)
			_ISADHOCQUERYREPORT = value
		End Set
	End Property
	
	Public Sub New()
	End Sub
	
	Friend Sub New(ByVal dataListRowValues As String())
		
		' 4 is the highest index read. ID, NAME, DESCRIPTION, FOLDER and ISADHOCQUERYREPORT occupy
		' indices 0 to 4, five values in all.
		Const expectedColumnCount As Int32 = 4
		DataListServices.ValidateDataListOutputColumnCount(expectedColumnCount, dataListRowValues, ReportsByAppUserDataList.SpecId)
		
		' Index 0 arrives as text and is converted to a Guid by DataListUtility. Text columns 1 to
		' 3 are stored exactly as received.
		_ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
		_NAME = dataListRowValues(1)
		_DESCRIPTION = dataListRowValues(2)
		_FOLDER = dataListRowValues(3)
		' The flag at index 4 is converted from its string form to Boolean by DataListUtility.
		_ISADHOCQUERYREPORT = DataListUtility.DataListStringValueToBool(dataListRowValues(4))
		
	End Sub
    
End Class

''' <summary>
''' Contains methods for working with the ScheduledBusinessProcessesToRunDataList data list.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ScheduledBusinessProcessesToRunDataList
	
	''' <summary>
	''' Spec ID of the scheduled-processes list, shared by CreateRequest and the row constructor's
	''' column check.
	''' </summary>
	Private Shared ReadOnly _specId As New System.Guid("12B04134-ADB2-4a96-ADC5-36C6B63882C6")
	Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of ScheduledBusinessProcessesToRunDataListRow) = AddressOf ScheduledBusinessProcessesToRunDataList.CreateListRow
	
	Private Sub New()
	End Sub
	
	Public Shared ReadOnly Property SpecId() As Guid
		Get
			Return ScheduledBusinessProcessesToRunDataList._specId
		End Get
	End Property
	
	Private Shared Function CreateListRow(ByVal rowValues As String()) As ScheduledBusinessProcessesToRunDataListRow
		
		Return New ScheduledBusinessProcessesToRunDataListRow(rowValues)
		
	End Function
	
	''' <summary>
	''' Creates a DataListLoadRequest object which you can use to get row data from the ScheduledBusinessProcessesToRunDataList data list.
	''' </summary>
	Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
		
		Dim requestToReturn As ServiceProxy.DataListLoadRequest
		requestToReturn = DataListServices.CreateDataListLoadRequest(provider, ScheduledBusinessProcessesToRunDataList.SpecId)
		Return requestToReturn
		
	End Function
	
	''' <summary>
	''' Filter overload. A Nothing filter leaves the new request's Parameters as CreateRequest made
	''' them. Example: a filter with LOCKSELECTEDSCHEDULES = True passes a boxed True under that
	''' key.
	''' </summary>
	Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As ScheduledBusinessProcessesToRunDataListFilterData) As ScheduledBusinessProcessesToRunDataListRow()
		
		Dim listRowRequest As DataListLoadRequest = CreateRequest(provider)
		If (filter IsNot Nothing) Then
			' Assigned after CreateRequest, so any Parameters on the fresh request are replaced.
			' This can be with Nothing, when BuildDataFormItemForFilter finds no values.
			listRowRequest.Parameters = filter.BuildDataFormItemForFilter
		End If
		Return GetRows(provider, listRowRequest)
		
	End Function
	
	''' <summary>
	''' Gets row data from the ScheduledBusinessProcessesToRunDataList data list.
	''' </summary>
	Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ScheduledBusinessProcessesToRunDataListRow()
		
		Dim rowsToReturn As ScheduledBusinessProcessesToRunDataListRow()
		' Rows are built by the shared delegate. The filter only affects the request, not how rows
		' are converted.
		rowsToReturn = DataListServices.GetListRows(Of ScheduledBusinessProcessesToRunDataListRow)(provider, _rowFactoryDelegate, request)
		Return rowsToReturn
		
	End Function
	
End Class

''' <summary>
''' Typed row made of three Guid columns.
''' </summary>
<System.Serializable(), System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ScheduledBusinessProcessesToRunDataListRow
	
	Private _BUSINESSPROCESSID As System.Guid
	
	Private _BUSINESSPROCESSPARAMETERSETID As System.Guid
	
	Private _SCHEDULEID As System.Guid
	
	Public Property BUSINESSPROCESSID() As System.Guid
		Get
			Return _BUSINESSPROCESSID
		End Get
		Set(ByVal value As System.Guid)
			_BUSINESSPROCESSID = value
		End Set
	End Property
	
	Public Property BUSINESSPROCESSPARAMETERSETID() As System.Guid
		Get
			Return _BUSINESSPROCESSPARAMETERSETID
		End Get
		Set(ByVal value As System.Guid)
			_BUSINESSPROCESSPARAMETERSETID = value
		End Set
	End Property
	
	Public Property SCHEDULEID() As System.Guid
		Get
			Return _SCHEDULEID
		End Get
		Set(ByVal value As System.Guid)
			_SCHEDULEID = value
		End Set
	End Property
	
	Public Sub New()
	End Sub
	
	Friend Sub New(ByVal dataListRowValues As String())
		
		' 2 is the highest index read. The three identifiers sit at indices 0, 1 and 2.
		Const expectedColumnCount As Int32 = 2
		DataListServices.ValidateDataListOutputColumnCount(expectedColumnCount, dataListRowValues, ScheduledBusinessProcessesToRunDataList.SpecId)
		
		' Each column is converted from text to Guid in column order. Swapping indices would
		' silently swap which identifier lands in which property.
		_BUSINESSPROCESSID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
		_BUSINESSPROCESSPARAMETERSETID = DataListUtility.DataListStringValueToGuid(dataListRowValues(1))
		_SCHEDULEID = DataListUtility.DataListStringValueToGuid(dataListRowValues(2))
		
	End Sub
    
End Class

''' <summary>
''' Optional parameter holder for the scheduled-processes list, consumed by the filter overload of
''' GetRows.
''' </summary>
<System.Serializable(), System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ScheduledBusinessProcessesToRunDataListFilterData
	
	''' <summary>
	''' Nullable so that unset stays distinct from False. Unset boxes to Nothing in
	''' BuildDataFormItemForFilter, while False boxes to a Boolean.
	''' </summary>
	Private _LOCKSELECTEDSCHEDULES As Nullable(Of Boolean)
	
	''' <summary>
	''' Marked so the debugger treats this empty constructor as non-user code and steps over it.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		
	End Sub
	
	Public Property LOCKSELECTEDSCHEDULES() As Nullable(Of Boolean)
		Get
			Return _LOCKSELECTEDSCHEDULES
		End Get
		Set(ByVal value As Nullable(Of Boolean))
			_LOCKSELECTEDSCHEDULES = value
		End Set
	End Property
	
	''' <summary>
	''' Builds a parameter item under the single key LOCKSELECTEDSCHEDULES. Returns Nothing when the
	''' item ends up holding no values.
	''' </summary>
	Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		
		Dim dataFormItemToReturn As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Dim dataFormValue As Object = Nothing 
		
		dataFormValue = LOCKSELECTEDSCHEDULES
		dataFormItemToReturn.SetValueIfNotNull("LOCKSELECTEDSCHEDULES", dataFormValue)
		
		' Same guard as the other filters: Nothing is tested before Count, and an empty result
		' becomes Nothing.
		If (dataFormItemToReturn.Values Is Nothing) OrElse (dataFormItemToReturn.Values.Count = 0) Then
			Return Nothing
		Else
			Return dataFormItemToReturn
		End If
		
	End Function
    
End Class

<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class SearchListReplacements
	
	''' <summary>
	''' Written in lowercase unlike the other IDs here. The Guid constructor parses hex digits in
	''' either case, so the value is unaffected.
	''' </summary>
	Private Shared ReadOnly _specId As New System.Guid("fddb707f-1d99-4de7-afdb-dd76e72ac88a")
	Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of SearchListReplacementsRow) = AddressOf SearchListReplacements.CreateListRow
	
	Private Sub New()
	End Sub
	
	Public Shared ReadOnly Property SpecId() As Guid
		Get
			Return SearchListReplacements._specId
		End Get
	End Property
	
	Private Shared Function CreateListRow(ByVal rowValues As String()) As SearchListReplacementsRow
		
		Return New SearchListReplacementsRow(rowValues)
		
	End Function
	
	''' <summary>
	''' Creates a DataListLoadRequest object which you can use to get row data from the SearchListReplacements data list.
	''' </summary>
	Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
		
		Dim requestToReturn As ServiceProxy.DataListLoadRequest
		requestToReturn = DataListServices.CreateDataListLoadRequest(provider, SearchListReplacements.SpecId)
		Return requestToReturn
		
	End Function
	
	''' <summary>
	''' Filter overload. A Nothing filter leaves Parameters untouched. A filter with RECORDTYPEID
	''' set passes that Guid as a parameter.
	''' </summary>
	Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As SearchListReplacementsFilterData) As SearchListReplacementsRow()
		
		Dim listRowRequest As DataListLoadRequest = CreateRequest(provider)
		If (filter IsNot Nothing) Then
			listRowRequest.Parameters = filter.BuildDataFormItemForFilter
		End If
		Return GetRows(provider, listRowRequest)
		
	End Function
	
	''' <summary>
	''' Gets row data from the SearchListReplacements data list.
	''' </summary>
	Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As SearchListReplacementsRow()
		
		Dim rowsToReturn As SearchListReplacementsRow()
		' Conversion of each row is done by SearchListReplacementsRow's Friend constructor through
		' the shared delegate.
		rowsToReturn = DataListServices.GetListRows(Of SearchListReplacementsRow)(provider, _rowFactoryDelegate, request)
		Return rowsToReturn
		
	End Function
	
End Class

''' <summary>
''' Typed row with five positional columns: an ID followed by four text columns.
''' </summary>
<System.Serializable(), System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class SearchListReplacementsRow
	
	Private _ID As System.Guid
	
	Private _NAME As String
	
	Private _DESCRIPTION As String
	
	Private _REPLACEMENTSEARCH As String
	
	Private _RECORDTYPE As String
	
	Public Property ID() As System.Guid
		Get
			Return _ID
		End Get
		Set(ByVal value As System.Guid)
			_ID = value
		End Set
	End Property
	
	Public Property NAME() As String
		Get
			Return _NAME
		End Get
		Set(ByVal value As String)
			_NAME = value
		End Set
	End Property
	
	Public Property DESCRIPTION() As String
		Get
			Return _DESCRIPTION
		End Get
		Set(ByVal value As String)
			_DESCRIPTION = value
		End Set
	End Property
	
	Public Property REPLACEMENTSEARCH() As String
		Get
			Return _REPLACEMENTSEARCH
		End Get
		Set(ByVal value As String)
			_REPLACEMENTSEARCH = value
		End Set
	End Property
	
	Public Property RECORDTYPE() As String
		Get
			Return _RECORDTYPE
		End Get
		Set(ByVal value As String)
			_RECORDTYPE = value
		End Set
	End Property
	
	Public Sub New()
	End Sub
	
	Friend Sub New(ByVal dataListRowValues As String())
		
		' 4 is the highest index read. Five values sit at indices 0 to 4, and only ID at index 0
		' is converted.
		Const expectedColumnCount As Int32 = 4
		DataListServices.ValidateDataListOutputColumnCount(expectedColumnCount, dataListRowValues, SearchListReplacements.SpecId)
		
		_ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
		_NAME = dataListRowValues(1)
		_DESCRIPTION = dataListRowValues(2)
		_REPLACEMENTSEARCH = dataListRowValues(3)
		' RECORDTYPE is stored as the text the list returned, not as an ID.
		_RECORDTYPE = dataListRowValues(4)
		
	End Sub
    
End Class

''' <summary>
''' Optional parameter holder for the replacements list. Its single value is a record type ID.
''' </summary>
<System.Serializable(), System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class SearchListReplacementsFilterData
	
	''' <summary>
	''' Select only these search list replacements that are supported by the specified record type.
	''' </summary>
	Private _RECORDTYPEID As Nullable(Of System.Guid)
	
	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		
	End Sub
	
	''' <summary>
	''' Select only these search list replacements that are supported by the specified record type.
	''' </summary>
	Public Property RECORDTYPEID() As Nullable(Of System.Guid)
		Get
			Return _RECORDTYPEID
		End Get
		Set(ByVal value As Nullable(Of System.Guid))
			_RECORDTYPEID = value
		End Set
	End Property
	
	''' <summary>
	''' Example: RECORDTYPEID set to a Guid boxes to that Guid and is offered under the key
	''' RECORDTYPEID. Left unset, it boxes to Nothing.
	''' </summary>
	Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		
		Dim dataFormItemToReturn As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Dim dataFormValue As Object = Nothing 
		
		dataFormValue = RECORDTYPEID
		dataFormItemToReturn.SetValueIfNotNull("RECORDTYPEID", dataFormValue)
		
		' Returns Nothing when RECORDTYPEID contributed no value, so the filter overload then sets
		' Parameters to Nothing.
		If (dataFormItemToReturn.Values Is Nothing) OrElse (dataFormItemToReturn.Values.Count = 0) Then
			Return Nothing
		Else
			Return dataFormItemToReturn
		End If
		
	End Function
    
End Class

''' <summary>
''' Contains methods for working with the SecuredChildQueryViewList data list.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class SecuredChildQueryViewList
	
	''' <summary>
	''' Spec ID of the secured child query view list, read through SpecId by CreateRequest and the
	''' row's column check.
	''' </summary>
	Private Shared ReadOnly _specId As New System.Guid("09AD45AF-8B3D-4ba5-AC78-1A1CA51F8DBB")
	Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of SecuredChildQueryViewListRow) = AddressOf SecuredChildQueryViewList.CreateListRow
	
	Private Sub New()
	End Sub
	
	Public Shared ReadOnly Property SpecId() As Guid
		Get
			Return SecuredChildQueryViewList._specId
		End Get
	End Property
	
	Private Shared Function CreateListRow(ByVal rowValues As String()) As SecuredChildQueryViewListRow
		
		Return New SecuredChildQueryViewListRow(rowValues)
		
	End Function
	
	''' <summary>
	''' Creates a DataListLoadRequest object which you can use to get row data from the SecuredChildQueryViewList data list.
	''' </summary>
	Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
		
		Dim requestToReturn As ServiceProxy.DataListLoadRequest
		requestToReturn = DataListServices.CreateDataListLoadRequest(provider, SecuredChildQueryViewList.SpecId)
		Return requestToReturn
		
	End Function
	
	''' <summary>
	''' No filter overload exists for this list. Parameters can only be added by preparing a request
	''' from CreateRequest.
	''' </summary>
	Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider) As SecuredChildQueryViewListRow()
		
		Dim listRowRequest As DataListLoadRequest = CreateRequest(provider)
		Return GetRows(provider, listRowRequest)
		
	End Function
	
	''' <summary>
	''' Gets row data from the SecuredChildQueryViewList data list.
	''' </summary>
	Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As SecuredChildQueryViewListRow()
		
		Dim rowsToReturn As SecuredChildQueryViewListRow()
		rowsToReturn = DataListServices.GetListRows(Of SecuredChildQueryViewListRow)(provider, _rowFactoryDelegate, request)
		Return rowsToReturn
		
	End Function
	
End Class

''' <summary>
''' Typed row with four positional columns ending in a Boolean security flag.
''' </summary>
<System.Serializable(), System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class SecuredChildQueryViewListRow
	
	Private _ID As System.Guid
	
	Private _DISPLAYNAME As String
	
	Private _RECORDTYPENAME As String
	
	Private _SECURITYENABLED As Boolean
	
	Public Property ID() As System.Guid
		Get
			Return _ID
		End Get
		Set(ByVal value As System.Guid)
			_ID = value
		End Set
	End Property
	
	Public Property DISPLAYNAME() As String
		Get
			Return _DISPLAYNAME
		End Get
		Set(ByVal value As String)
			_DISPLAYNAME = value
		End Set
	End Property
	
	Public Property RECORDTYPENAME() As String
		Get
			Return _RECORDTYPENAME
		End Get
		Set(ByVal value As String)
			_RECORDTYPENAME = value
		End Set
	End Property
	
	Public Property SECURITYENABLED() As Boolean
		Get
			Return _SECURITYENABLED
		End Get
		Set(ByVal value As Boolean)
			_SECURITYENABLED = value
		End Set
	End Property
	
	Public Sub New()
	End Sub
	
	Friend Sub New(ByVal dataListRowValues As String())
		
		' 3 is the highest index read. ID, DISPLAYNAME, RECORDTYPENAME and SECURITYENABLED sit at
		' indices 0 to 3.
		Const expectedColumnCount As Int32 = 3
		DataListServices.ValidateDataListOutputColumnCount(expectedColumnCount, dataListRowValues, SecuredChildQueryViewList.SpecId)
		
		' ID is converted to a Guid. The two name columns are kept as text.
		_ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
		_DISPLAYNAME = dataListRowValues(1)
		_RECORDTYPENAME = dataListRowValues(2)
		' The flag at index 3 is converted from text to Boolean.
		_SECURITYENABLED = DataListUtility.DataListStringValueToBool(dataListRowValues(3))
		
	End Sub
    
End Class

''' <summary>
''' Contains methods for working with the SelectionCountsDataList data list.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class SelectionCountsDataList
	
	''' <summary>
	''' Spec ID of the selection-counts list, shared by CreateRequest and
	''' SelectionCountsDataListRow's check.
	''' </summary>
	Private Shared ReadOnly _specId As New System.Guid("ECB3DC5A-A8DD-440b-A31F-6458C93C4DFB")
	Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of SelectionCountsDataListRow) = AddressOf SelectionCountsDataList.CreateListRow
	
	Private Sub New()
	End Sub
	
	Public Shared ReadOnly Property SpecId() As Guid
		Get
			Return SelectionCountsDataList._specId
		End Get
	End Property
	
	Private Shared Function CreateListRow(ByVal rowValues As String()) As SelectionCountsDataListRow
		
		Return New SelectionCountsDataListRow(rowValues)
		
	End Function
	
	''' <summary>
	''' Creates a DataListLoadRequest object which you can use to get row data from the SelectionCountsDataList data list.
	''' </summary>
	Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
		
		Dim requestToReturn As ServiceProxy.DataListLoadRequest
		requestToReturn = DataListServices.CreateDataListLoadRequest(provider, SelectionCountsDataList.SpecId)
		Return requestToReturn
		
	End Function
	
	''' <summary>
	''' Example: SELECTIONID1 set and SELECTIONID2 left Nothing offers only SELECTIONID1 to the data
	''' form. A Nothing filter leaves Parameters untouched.
	''' </summary>
	Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As SelectionCountsDataListFilterData) As SelectionCountsDataListRow()
		
		Dim listRowRequest As DataListLoadRequest = CreateRequest(provider)
		If (filter IsNot Nothing) Then
			listRowRequest.Parameters = filter.BuildDataFormItemForFilter
		End If
		Return GetRows(provider, listRowRequest)
		
	End Function
	
	''' <summary>
	''' Gets row data from the SelectionCountsDataList data list.
	''' </summary>
	Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As SelectionCountsDataListRow()
		
		Dim rowsToReturn As SelectionCountsDataListRow()
		rowsToReturn = DataListServices.GetListRows(Of SelectionCountsDataListRow)(provider, _rowFactoryDelegate, request)
		Return rowsToReturn
		
	End Function
	
End Class

''' <summary>
''' Typed row of three Int32 counts.
''' </summary>
<System.Serializable(), System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class SelectionCountsDataListRow
	
	''' <summary>
	''' Int32 fields default to 0. Rows made with the public constructor report 0 for every count
	''' until a setter runs.
	''' </summary>
	Private _SELECTION1COUNT As Int32
	
	Private _SELECTION2COUNT As Int32
	
	Private _INTERSECTIONCOUNT As Int32
	
	Public Property SELECTION1COUNT() As Int32
		Get
			Return _SELECTION1COUNT
		End Get
		Set(ByVal value As Int32)
			_SELECTION1COUNT = value
		End Set
	End Property
	
	Public Property SELECTION2COUNT() As Int32
		Get
			Return _SELECTION2COUNT
		End Get
		Set(ByVal value As Int32)
			_SELECTION2COUNT = value
		End Set
	End Property
	
	Public Property INTERSECTIONCOUNT() As Int32
		Get
			Return _INTERSECTIONCOUNT
		End Get
		Set(ByVal value As Int32)
			_INTERSECTIONCOUNT = value
		End Set
	End Property
	
	Public Sub New()
	End Sub
	
	Friend Sub New(ByVal dataListRowValues As String())
		
		' 2 is the highest index read. The three counts sit at indices 0 to 2.
		Const expectedColumnCount As Int32 = 2
		DataListServices.ValidateDataListOutputColumnCount(expectedColumnCount, dataListRowValues, SelectionCountsDataList.SpecId)
		
		' Counts arrive as text and are converted to Int32 by DataListUtility in column order.
		_SELECTION1COUNT = DataListUtility.DataListStringValueToInt(dataListRowValues(0))
		_SELECTION2COUNT = DataListUtility.DataListStringValueToInt(dataListRowValues(1))
		_INTERSECTIONCOUNT = DataListUtility.DataListStringValueToInt(dataListRowValues(2))
		
	End Sub
    
End Class

''' <summary>
''' Optional parameter holder for the selection-counts list, with two selection IDs.
''' </summary>
<System.Serializable(), System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class SelectionCountsDataListFilterData
	
	''' <summary>
	''' The two IDs are independent. Nothing requires both to be set, or that they differ.
	''' </summary>
	Private _SELECTIONID1 As Nullable(Of System.Guid)
	
	Private _SELECTIONID2 As Nullable(Of System.Guid)
	
	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		
	End Sub
	
	Public Property SELECTIONID1() As Nullable(Of System.Guid)
		Get
			Return _SELECTIONID1
		End Get
		Set(ByVal value As Nullable(Of System.Guid))
			_SELECTIONID1 = value
		End Set
	End Property
	
	Public Property SELECTIONID2() As Nullable(Of System.Guid)
		Get
			Return _SELECTIONID2
		End Get
		Set(ByVal value As Nullable(Of System.Guid))
			_SELECTIONID2 = value
		End Set
	End Property
	
	''' <summary>
	''' Offers SELECTIONID1 then SELECTIONID2, each boxed so an unset value becomes Nothing.
	''' </summary>
	Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		
		Dim dataFormItemToReturn As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Dim dataFormValue As Object = Nothing 
		
		dataFormValue = SELECTIONID1
		dataFormItemToReturn.SetValueIfNotNull("SELECTIONID1", dataFormValue)
		
		dataFormValue = SELECTIONID2
		dataFormItemToReturn.SetValueIfNotNull("SELECTIONID2", dataFormValue)
		
		' Returns Nothing when neither ID contributed a value, so Parameters is cleared rather
		' than set to an empty item.
		If (dataFormItemToReturn.Values Is Nothing) OrElse (dataFormItemToReturn.Values.Count = 0) Then
			Return Nothing
		Else
			Return dataFormItemToReturn
		End If
		
	End Function
    
End Class

''' <summary>
''' Contains methods for working with the SelectionList data list.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class SelectionList
	
	''' <summary>
	''' Spec ID of the selection list, read by CreateRequest and by the row's column check.
	''' </summary>
	Private Shared ReadOnly _specId As New System.Guid("639B309D-B333-4def-B62B-F95BE0036559")
	Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of SelectionListRow) = AddressOf SelectionList.CreateListRow
	
	Private Sub New()
	End Sub
	
	Public Shared ReadOnly Property SpecId() As Guid
		Get
			Return SelectionList._specId
		End Get
	End Property
	
	Private Shared Function CreateListRow(ByVal rowValues As String()) As SelectionListRow
		
		Return New SelectionListRow(rowValues)
		
	End Function
	
	''' <summary>
	''' Creates a DataListLoadRequest object which you can use to get row data from the SelectionList data list.
	''' </summary>
	Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
		
		Dim requestToReturn As ServiceProxy.DataListLoadRequest
		requestToReturn = DataListServices.CreateDataListLoadRequest(provider, SelectionList.SpecId)
		Return requestToReturn
		
	End Function
	
	''' <summary>
	''' Filter overload. The filter's Friend builder supplies the parameters, and a Nothing filter
	''' leaves the request as created.
	''' </summary>
	Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As SelectionListFilterData) As SelectionListRow()
		
		Dim listRowRequest As DataListLoadRequest = CreateRequest(provider)
		If (filter IsNot Nothing) Then
			listRowRequest.Parameters = filter.BuildDataFormItemForFilter
		End If
		Return GetRows(provider, listRowRequest)
		
	End Function
	
	''' <summary>
	''' Gets row data from the SelectionList data list.
	''' </summary>
	Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As SelectionListRow()
		
		Dim rowsToReturn As SelectionListRow()
		rowsToReturn = DataListServices.GetListRows(Of SelectionListRow)(provider, _rowFactoryDelegate, request)
		Return rowsToReturn
		
	End Function
	
End Class

''' <summary>
''' Widest row here: eighteen positional values mixing text, Guid and Boolean columns.
''' </summary>
<System.Serializable(), System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class SelectionListRow
	
	Private _ID As System.Guid
	
	Private _Name As String
	
	Private _Source_Query As String
	
	Private _Query_Type As String
	
	Private _Record_Type As String
	
	Private _Category As String
	
	Private _Selection_Type As String
	
	Private _Show_in_Query_Designer As Boolean
	
	Private _Is_Static As Boolean
	
	Private _SOURCEQUERYID As System.Guid
	
	Private _ADHOCQUERYID As System.Guid
	
	Private _SMARTQUERYID As System.Guid
	
	Private _Description As String
	
	Private _OwnerID As System.Guid
	
	Private _Site As String
	
	Private _ACTIVE As Boolean
	
	''' <summary>
	''' Kept as String. The date column is not converted, so callers must parse it themselves if
	''' they need a Date.
	''' </summary>
	Private _CURRENTASOFDATE As String
	
	''' <summary>
	''' Also kept as String. Callers must parse it to get a number.
	''' </summary>
	Private _RECORDCOUNT As String
	
	Public Property ID() As System.Guid
		Get
			Return _ID
		End Get
		Set(ByVal value As System.Guid)
			_ID = value
		End Set
	End Property
	
	Public Property Name() As String
		Get
			Return _Name
		End Get
		Set(ByVal value As String)
			_Name = value
		End Set
	End Property
	
	Public Property Source_Query() As String
		Get
			Return _Source_Query
		End Get
		Set(ByVal value As String)
			_Source_Query = value
		End Set
	End Property
	
	Public Property Query_Type() As String
		Get
			Return _Query_Type
		End Get
		Set(ByVal value As String)
			_Query_Type = value
		End Set
	End Property
	
	Public Property Record_Type() As String
		Get
			Return _Record_Type
		End Get
		Set(ByVal value As String)
			_Record_Type = value
		End Set
	End Property
	
	Public Property Category() As String
		Get
			Return _Category
		End Get
		Set(ByVal value As String)
			_Category = value
		End Set
	End Property
	
	Public Property Selection_Type() As String
		Get
			Return _Selection_Type
		End Get
		Set(ByVal value As String)
			_Selection_Type = value
		End Set
	End Property
	
	Public Property Show_in_Query_Designer() As Boolean
		Get
			Return _Show_in_Query_Designer
		End Get
		Set(ByVal value As Boolean)
			_Show_in_Query_Designer = value
		End Set
	End Property
	
	Public Property Is_Static() As Boolean
		Get
			Return _Is_Static
		End Get
		Set(ByVal value As Boolean)
			_Is_Static = value
		End Set
	End Property
	
	Public Property SOURCEQUERYID() As System.Guid
		Get
			Return _SOURCEQUERYID
		End Get
		Set(ByVal value As System.Guid)
			_SOURCEQUERYID = value
		End Set
	End Property
	
	Public Property ADHOCQUERYID() As System.Guid
		Get
			Return _ADHOCQUERYID
		End Get
		Set(ByVal value As System.Guid)
			_ADHOCQUERYID = value
		End Set
	End Property
	
	Public Property SMARTQUERYID() As System.Guid
		Get
			Return _SMARTQUERYID
		End Get
		Set(ByVal value As System.Guid)
			_SMARTQUERYID = value
		End Set
	End Property
	
	Public Property Description() As String
		Get
			Return _Description
		End Get
		Set(ByVal value As String)
			_Description = value
		End Set
	End Property
	
	Public Property OwnerID() As System.Guid
		Get
			Return _OwnerID
		End Get
		Set(ByVal value As System.Guid)
			_OwnerID = value
		End Set
	End Property
	
	Public Property Site() As String
		Get
			Return _Site
		End Get
		Set(ByVal value As String)
			_Site = value
		End Set
	End Property
	
	Public Property ACTIVE() As Boolean
		Get
			Return _ACTIVE
		End Get
		Set(ByVal value As Boolean)
			_ACTIVE = value
		End Set
	End Property
	
	Public Property CURRENTASOFDATE() As String
		Get
			Return _CURRENTASOFDATE
		End Get
		Set(ByVal value As String)
			_CURRENTASOFDATE = value
		End Set
	End Property
	
	Public Property RECORDCOUNT() As String
		Get
			Return _RECORDCOUNT
		End Get
		Set(ByVal value As String)
			_RECORDCOUNT = value
		End Set
	End Property
	
	Public Sub New()
	End Sub
	
	Friend Sub New(ByVal dataListRowValues As String())
		
		' 17 is the highest index read, covering eighteen values at indices 0 to 17. Inserting a
		' column means shifting every later index and raising this constant by one.
		Const expectedColumnCount As Int32 = 17
		DataListServices.ValidateDataListOutputColumnCount(expectedColumnCount, dataListRowValues, SelectionList.SpecId)
		
		' ID at index 0 is converted to Guid. Name and the text columns that follow are stored as
		' received.
		_ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
		_Name = dataListRowValues(1)
		_Source_Query = dataListRowValues(2)
		_Query_Type = dataListRowValues(3)
		_Record_Type = dataListRowValues(4)
		_Category = dataListRowValues(5)
		_Selection_Type = dataListRowValues(6)
		' Indices 7, 8 and 15 are flags converted to Boolean. Indices 9, 10, 11 and 13 are further
		' Guids. The remaining columns are text.
		_Show_in_Query_Designer = DataListUtility.DataListStringValueToBool(dataListRowValues(7))
		_Is_Static = DataListUtility.DataListStringValueToBool(dataListRowValues(8))
		_SOURCEQUERYID = DataListUtility.DataListStringValueToGuid(dataListRowValues(9))
		_ADHOCQUERYID = DataListUtility.DataListStringValueToGuid(dataListRowValues(10))
		_SMARTQUERYID = DataListUtility.DataListStringValueToGuid(dataListRowValues(11))
		_Description = dataListRowValues(12)
		_OwnerID = DataListUtility.DataListStringValueToGuid(dataListRowValues(13))
		_Site = dataListRowValues(14)
		_ACTIVE = DataListUtility.DataListStringValueToBool(dataListRowValues(15))
		' The date and count come last, at indices 16 and 17, and are stored unconverted.
		_CURRENTASOFDATE = dataListRowValues(16)
		_RECORDCOUNT = dataListRowValues(17)
		
	End Sub
    
End Class

End Namespace
