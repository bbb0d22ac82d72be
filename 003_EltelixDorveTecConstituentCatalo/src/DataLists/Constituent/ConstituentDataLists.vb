' Wraps server-side data lists of a constituent's phones and relationships as typed .NET objects.
' Each list class is a static holder: CreateRequest builds a DataListLoadRequest from the list's
' SpecId, GetRows(provider, recordID, filter) adds the context record and any filter parameters,
' and GetRows(provider, request) passes the request and a private row factory to
' DataListServices.GetListRows. The factory turns each returned string array into a row object
' through that row's Friend constructor. That constructor checks the column count against the
' owning list's SpecId and then converts each value by its position. Filter classes hold nullable
' criteria and flatten them into a DataFormItem, or into Nothing when the item ends up with no
' values.
Imports System

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes

Namespace DataLists.Constituent

	''' <summary>
	''' One row of the phones list. The Friend constructor fills it by position from server strings.
	''' The public parameterless constructor and the setters let callers build or change rows by
	''' hand.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<System.SerializableAttribute()> _
	Public NotInheritable Class PhonesListRow
    
		Private _ID As System.Guid
    
		Private _Phone_number As String
    
		Private _Type As String
    
		Private _Primary As Boolean
    
		''' <summary>
		''' Raw text from column 4 is kept unconverted. It sits beside the separate Boolean
		''' _DONOTCALL from column 11, and nothing keeps the two in step, so setting one never
		''' changes the other.
		''' </summary>
		Private _Do_not_call As String
    
		''' <summary>
		''' Both time fields come from columns 5 and 6 through DataListStringValueToHourMinute
		''' rather than being stored as strings.
		''' </summary>
		Private _STARTTIME As HourMinute
    
		Private _ENDTIME As HourMinute
    
		Private _INFOSOURCE As String
    
		Private _INFOSOURCECOMMENTS As String
    
		Private _COUNTRY As String
    
		''' <summary>
		''' Column 10 is converted to a Guid. The display text in column 2 goes to _Type untouched,
		''' so the two can be set independently.
		''' </summary>
		Private _PHONETYPECODEID As System.Guid
    
		Private _DONOTCALL As Boolean
    
		''' <summary>
		''' Start and end dates are Nullable(Of Date), so a row can carry no date at all instead of
		''' a placeholder value.
		''' </summary>
		Private _STARTDATE As System.Nullable(Of Date)
    
		Private _ENDDATE As System.Nullable(Of Date)
    
		''' <summary>
		''' Leaves every field at its type default: Nothing for strings and nullables, False for
		''' Booleans, and the default Guid and HourMinute values.
		''' </summary>
		Public Sub New()
			MyBase.New
		End Sub
    
		''' <summary>
		''' Column positions are fixed here. Reordering the server output, or these assignments,
		''' would silently shift values into the wrong properties wherever the types still convert.
		''' </summary>
		Friend Sub New(ByVal dataListRowValues As String())
			MyBase.New
			' The count argument matches the highest index read below, which is 13. Indices 0
			' through 13 are read, so the array needs fourteen entries. Adding a column means
			' raising this argument and adding its read in the same step. The check uses
			' PhonesList.SpecId, so any error ties back to that list.
			DataListServices.ValidateDataListOutputColumnCount(13, dataListRowValues, PhonesList.SpecId)
			_ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			_Phone_number = dataListRowValues(1)
			_Type = dataListRowValues(2)
			' Column 3 is converted to Boolean here. Columns 1 and 2 next to it are copied as
			' strings with no conversion.
			_Primary = DataListUtility.DataListStringValueToBool(dataListRowValues(3))
			_Do_not_call = dataListRowValues(4)
			_STARTTIME = DataListUtility.DataListStringValueToHourMinute(dataListRowValues(5))
			_ENDTIME = DataListUtility.DataListStringValueToHourMinute(dataListRowValues(6))
			_INFOSOURCE = dataListRowValues(7)
			_INFOSOURCECOMMENTS = dataListRowValues(8)
			_COUNTRY = dataListRowValues(9)
			_PHONETYPECODEID = DataListUtility.DataListStringValueToGuid(dataListRowValues(10))
			' This Boolean conversion of column 11 is independent of the raw string taken from
			' column 4 above.
			_DONOTCALL = DataListUtility.DataListStringValueToBool(dataListRowValues(11))
			_STARTDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(12))
			_ENDDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(13))
		End Sub
    
		''' <summary>
		''' This property and the ones below are plain pass-throughs with no checks. A setter
		''' changes only this object's field and sends nothing back to the server.
		''' </summary>
		Public Property ID() As System.Guid
			Get
				Return _ID
			End Get
			Set
				_ID = value
			End Set
		End Property
    
	Public Property Phone_number() As String
		Get
			Return _Phone_number
		End Get
		Set
			_Phone_number = value
		End Set
	End Property
    
	Public Property [Type]() As String
		Get
			Return _Type
		End Get
		Set
			_Type = value
		End Set
	End Property
    
		Public Property [Primary]() As Boolean
			Get
				Return _Primary
			End Get
			Set
				_Primary = value
			End Set
		End Property
    
	Public Property Do_not_call() As String
		Get
			Return _Do_not_call
		End Get
		Set
			_Do_not_call = value
		End Set
	End Property
    
		Public Property STARTTIME() As HourMinute
			Get
				Return _STARTTIME
			End Get
			Set
				_STARTTIME = value
			End Set
		End Property
    
		Public Property ENDTIME() As HourMinute
			Get
				Return _ENDTIME
			End Get
			Set
				_ENDTIME = value
			End Set
		End Property
    
	Public Property INFOSOURCE() As String
		Get
			Return _INFOSOURCE
		End Get
		Set
			_INFOSOURCE = value
		End Set
	End Property
    
	Public Property INFOSOURCECOMMENTS() As String
		Get
			Return _INFOSOURCECOMMENTS
		End Get
		Set
			_INFOSOURCECOMMENTS = value
		End Set
	End Property
    
	Public Property COUNTRY() As String
		Get
			Return _COUNTRY
		End Get
		Set
			_COUNTRY = value
		End Set
	End Property
    
		Public Property PHONETYPECODEID() As System.Guid
			Get
				Return _PHONETYPECODEID
			End Get
			Set
				_PHONETYPECODEID = value
			End Set
		End Property
    
		Public Property DONOTCALL() As Boolean
			Get
				Return _DONOTCALL
			End Get
			Set
				_DONOTCALL = value
			End Set
		End Property
    
		Public Property STARTDATE() As System.Nullable(Of Date)
			Get
				Return _STARTDATE
			End Get
			Set
				_STARTDATE = value
			End Set
		End Property
    
		Public Property ENDDATE() As System.Nullable(Of Date)
			Get
				Return _ENDDATE
			End Get
			Set
				_ENDDATE = value
			End Set
		End Property
	End Class
    
	''' <summary>
	''' Static access point for the relationships list that has student-oriented filters. It pairs
	''' with RelationshipApplicableToStudentsListRow for output and
	''' RelationshipApplicableToStudentsListFilterData for input.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class RelationshipApplicableToStudentsList
    
		''' <summary>
		''' Private so the class cannot be created. Every member is Shared.
		''' </summary>
		Private Sub New()
			MyBase.New
		End Sub
    
		''' <summary>
		''' The shared spec identifier. CreateRequest and the row constructor's column check both
		''' read it through SpecId, so requests and validation refer to the same value.
		''' </summary>
		Private Shared ReadOnly _specId As System.Guid
		''' <summary>
		''' Built once, when the class is initialised, from CreateListRow. It lets GetListRows
		''' create rows through the Friend constructor, which code outside this assembly cannot call
		''' directly.
		''' </summary>
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of RelationshipApplicableToStudentsListRow) = AddressOf CreateListRow
    
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property
    
		''' <summary>
		''' Adapts the row's Friend constructor to the delegate shape, so the column check runs once
		''' for each returned row.
		''' </summary>
		Private Shared Function CreateListRow(ByVal rowValues As String()) As RelationshipApplicableToStudentsListRow
			Return New RelationshipApplicableToStudentsListRow(rowValues)
		End Function
    
		''' <summary>
		''' Callers can take this request, set more fields on it themselves, and then pass it to the
		''' GetRows overload that accepts a request.
		''' </summary>
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
			Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function
    
		''' <summary>
		''' Convenience path: it validates recordID, builds the request, applies the optional
		''' filter, and then defers to the overload that accepts a request, so both paths end in the
		''' same GetListRows call.
		''' </summary>
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String, ByVal filter As RelationshipApplicableToStudentsListFilterData) As RelationshipApplicableToStudentsListRow()
			' Both Nothing and a zero-length string throw here, before any request is built. A
			' whitespace-only recordID such as "  " passes this check and goes on to the request.
			If System.String.IsNullOrEmpty(recordID) Then
				Throw New System.ArgumentException("recordID is required for this datalist.", "recordID")
			End If
			Dim request As DataListLoadRequest = CreateRequest(provider)
			' The context record is set only after CreateRequest returns, so it is applied to the
			' fresh request object created on this call.
			request.ContextRecordID = recordID
			' A Nothing filter leaves Parameters as CreateDataListLoadRequest produced it. A
			' filter whose builder returns Nothing writes Nothing into Parameters instead.
			If (Not (filter) Is Nothing) Then
				request.Parameters = filter.BuildDataFormItemForFilter
			End If
			Return GetRows(provider, request)
		End Function
    
		''' <summary>
		''' Runs no recordID check. A caller who builds the request by hand is responsible for
		''' setting ContextRecordID and Parameters.
		''' </summary>
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As RelationshipApplicableToStudentsListRow()
			Return DataListServices.GetListRows(provider, _rowFactoryDelegate, request)
		End Function
	End Class
    
	''' <summary>
	''' One row of the student-applicable relationships list, filled by position from twelve server
	''' strings.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<System.SerializableAttribute()> _
	Public NotInheritable Class RelationshipApplicableToStudentsListRow
    
		Private _ID As System.Guid
    
		Private _RECIPROCALID As System.Guid
    
		Private _NAME As String
    
		''' <summary>
		''' Column 3 is converted to a Byte through DataListStringValueToByte. Values outside the
		''' Byte range depend on that converter's handling.
		''' </summary>
		Private _RECIPROCALCONSTITUENTTYPE As Byte
    
		Private _RELATIONSHIPTYPE As String
    
		Private _TYPE As String
    
		Private _RELATIONSHIP As String
    
		Private _STARTDATE As System.Nullable(Of Date)
    
		Private _ENDDATE As System.Nullable(Of Date)
    
		Private _ISSPOUSE As Boolean
    
		Private _ISPRIMARYCONTACT As Boolean
    
		Private _ISCONTACT As Boolean
    
		Public Sub New()
			MyBase.New
		End Sub
    
		Friend Sub New(ByVal dataListRowValues As String())
			MyBase.New
			' The count argument is 11, and indices 0 through 11 are read, so the array needs
			' twelve entries. Keep this argument equal to the highest index when columns change.
			DataListServices.ValidateDataListOutputColumnCount(11, dataListRowValues, RelationshipApplicableToStudentsList.SpecId)
			_ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			_RECIPROCALID = DataListUtility.DataListStringValueToGuid(dataListRowValues(1))
			_NAME = dataListRowValues(2)
			_RECIPROCALCONSTITUENTTYPE = DataListUtility.DataListStringValueToByte(dataListRowValues(3))
			_RELATIONSHIPTYPE = dataListRowValues(4)
			' Columns 4, 5 and 6 are three separate raw strings, stored in RELATIONSHIPTYPE, TYPE
			' and RELATIONSHIP in that order.
			_TYPE = dataListRowValues(5)
			_RELATIONSHIP = dataListRowValues(6)
			_STARTDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(7))
			_ENDDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(8))
			' The last three columns, 9 to 11, are converted to Boolean flags.
			_ISSPOUSE = DataListUtility.DataListStringValueToBool(dataListRowValues(9))
			_ISPRIMARYCONTACT = DataListUtility.DataListStringValueToBool(dataListRowValues(10))
			_ISCONTACT = DataListUtility.DataListStringValueToBool(dataListRowValues(11))
		End Sub
    
		Public Property ID() As System.Guid
			Get
				Return _ID
			End Get
			Set
				_ID = value
			End Set
		End Property
    
		Public Property RECIPROCALID() As System.Guid
			Get
				Return _RECIPROCALID
			End Get
			Set
				_RECIPROCALID = value
			End Set
		End Property
    
	Public Property NAME() As String
		Get
			Return _NAME
		End Get
		Set
			_NAME = value
		End Set
	End Property
    
		Public Property RECIPROCALCONSTITUENTTYPE() As Byte
			Get
				Return _RECIPROCALCONSTITUENTTYPE
			End Get
			Set
				_RECIPROCALCONSTITUENTTYPE = value
			End Set
		End Property
    
	Public Property RELATIONSHIPTYPE() As String
		Get
			Return _RELATIONSHIPTYPE
		End Get
		Set
			_RELATIONSHIPTYPE = value
		End Set
	End Property
    
	Public Property [TYPE]() As String
		Get
			Return _TYPE
		End Get
		Set
			_TYPE = value
		End Set
	End Property
    
	Public Property RELATIONSHIP() As String
		Get
			Return _RELATIONSHIP
		End Get
		Set
			_RELATIONSHIP = value
		End Set
	End Property
    
		Public Property STARTDATE() As System.Nullable(Of Date)
			Get
				Return _STARTDATE
			End Get
			Set
				_STARTDATE = value
			End Set
		End Property
    
		Public Property ENDDATE() As System.Nullable(Of Date)
			Get
				Return _ENDDATE
			End Get
			Set
				_ENDDATE = value
			End Set
		End Property
    
		Public Property ISSPOUSE() As Boolean
			Get
				Return _ISSPOUSE
			End Get
			Set
				_ISSPOUSE = value
			End Set
		End Property
    
		Public Property ISPRIMARYCONTACT() As Boolean
			Get
				Return _ISPRIMARYCONTACT
			End Get
			Set
				_ISPRIMARYCONTACT = value
			End Set
		End Property
    
		Public Property ISCONTACT() As Boolean
			Get
				Return _ISCONTACT
			End Get
			Set
				_ISCONTACT = value
			End Set
		End Property
	End Class
    
	''' <summary>
	''' Optional criteria for the student-applicable relationships list. Each property is nullable,
	''' so a criterion can be left unset and not just set to False.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<System.SerializableAttribute()> _
	Public NotInheritable Class RelationshipApplicableToStudentsListFilterData
    
		''' <summary>
		''' The four criteria declared without an initializer, from here through _ONLYCURRENT, start
		''' with no value.
		''' </summary>
		Private _RECIPROCALTYPECODEID As System.Nullable(Of System.Guid)
    
	Private _ONLYCONTACTS As System.Nullable(Of Boolean)
    
		Private _ONLYEMERGENCYCONTACTS As System.Nullable(Of Boolean)
    
		Private _ONLYCURRENT As System.Nullable(Of Boolean)
    
	''' <summary>
	''' The six SHOW fields start with values: students, individuals, faculty and organizations are
	''' True, and groups and households are False. A newly created filter therefore already carries
	''' six values and not an empty set.
	''' </summary>
	Private _SHOWSTUDENTS As System.Nullable(Of Boolean) = CType(True,System.Nullable(Of Boolean))
    
	Private _SHOWINDIVIDUALS As System.Nullable(Of Boolean) = CType(True,System.Nullable(Of Boolean))
    
	Private _SHOWFACULTY As System.Nullable(Of Boolean) = CType(True,System.Nullable(Of Boolean))
    
	Private _SHOWORGANIZATIONS As System.Nullable(Of Boolean) = CType(True,System.Nullable(Of Boolean))
    
	Private _SHOWGROUPS As System.Nullable(Of Boolean) = CType(False,System.Nullable(Of Boolean))
    
	Private _SHOWHOUSEHOLDS As System.Nullable(Of Boolean) = CType(False,System.Nullable(Of Boolean))
    
	Public Property RECIPROCALTYPECODEID() As System.Nullable(Of System.Guid)
		Get
			Return _RECIPROCALTYPECODEID
		End Get
		Set
			_RECIPROCALTYPECODEID = value
		End Set
	End Property
    
	Public Property ONLYCONTACTS() As System.Nullable(Of Boolean)
		Get
			Return _ONLYCONTACTS
		End Get
		Set
			_ONLYCONTACTS = value
		End Set
	End Property
    
		Public Property ONLYEMERGENCYCONTACTS() As System.Nullable(Of Boolean)
			Get
				Return _ONLYEMERGENCYCONTACTS
			End Get
			Set
				_ONLYEMERGENCYCONTACTS = value
			End Set
		End Property
    
		Public Property ONLYCURRENT() As System.Nullable(Of Boolean)
			Get
				Return _ONLYCURRENT
			End Get
			Set
				_ONLYCURRENT = value
			End Set
		End Property
    
	Public Property SHOWSTUDENTS() As System.Nullable(Of Boolean)
		Get
			Return _SHOWSTUDENTS
		End Get
		Set
			_SHOWSTUDENTS = value
		End Set
	End Property
    
	Public Property SHOWINDIVIDUALS() As System.Nullable(Of Boolean)
		Get
			Return _SHOWINDIVIDUALS
		End Get
		Set
			_SHOWINDIVIDUALS = value
		End Set
	End Property
    
	Public Property SHOWFACULTY() As System.Nullable(Of Boolean)
		Get
			Return _SHOWFACULTY
		End Get
		Set
			_SHOWFACULTY = value
		End Set
	End Property
    
	Public Property SHOWORGANIZATIONS() As System.Nullable(Of Boolean)
		Get
			Return _SHOWORGANIZATIONS
		End Get
		Set
			_SHOWORGANIZATIONS = value
		End Set
	End Property
    
	Public Property SHOWGROUPS() As System.Nullable(Of Boolean)
		Get
			Return _SHOWGROUPS
		End Get
		Set
			_SHOWGROUPS = value
		End Set
	End Property
    
	Public Property SHOWHOUSEHOLDS() As System.Nullable(Of Boolean)
		Get
			Return _SHOWHOUSEHOLDS
		End Get
		Set
			_SHOWHOUSEHOLDS = value
		End Set
	End Property
    
    ''' <summary>
    ''' Copies each criterion into a new DataFormItem under a fixed key, in declaration order,
    ''' through SetValueIfNotNull. Boxing a Nullable that has no value into Object yields Nothing.
    ''' For a new filter, the first four assignments therefore pass Nothing, and the six SHOW
    ''' assignments pass boxed Booleans: True four times, then False twice.
    ''' </summary>
    Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Dim item As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		' A single Object variable is reused, and each assignment replaces the previous value
		' before its own SetValueIfNotNull call.
		Dim valueToAdd As Object = Nothing
    
		valueToAdd = Me.RECIPROCALTYPECODEID
        item.SetValueIfNotNull("RECIPROCALTYPECODEID", valueToAdd)
		valueToAdd = Me.ONLYCONTACTS
		item.SetValueIfNotNull("ONLYCONTACTS", valueToAdd)
		valueToAdd = Me.ONLYEMERGENCYCONTACTS
		item.SetValueIfNotNull("ONLYEMERGENCYCONTACTS", valueToAdd)
		valueToAdd = Me.ONLYCURRENT
		item.SetValueIfNotNull("ONLYCURRENT", valueToAdd)
		valueToAdd = Me.SHOWSTUDENTS
		item.SetValueIfNotNull("SHOWSTUDENTS", valueToAdd)
		valueToAdd = Me.SHOWINDIVIDUALS
		item.SetValueIfNotNull("SHOWINDIVIDUALS", valueToAdd)
		valueToAdd = Me.SHOWFACULTY
		item.SetValueIfNotNull("SHOWFACULTY", valueToAdd)
		valueToAdd = Me.SHOWORGANIZATIONS
		item.SetValueIfNotNull("SHOWORGANIZATIONS", valueToAdd)
		valueToAdd = Me.SHOWGROUPS
		item.SetValueIfNotNull("SHOWGROUPS", valueToAdd)
		valueToAdd = Me.SHOWHOUSEHOLDS
		item.SetValueIfNotNull("SHOWHOUSEHOLDS", valueToAdd)
		' When no values were stored, the method returns Nothing rather than an empty item.
		' GetRows then sets request.Parameters to Nothing.
		If ((item.Values Is Nothing)  _
					OrElse (item.Values.Count = 0)) Then
			Return Nothing
		Else
			Return item
		End If
	End Function
	End Class
    
	''' <summary>
	''' Static access point for the group-to-group relationships list, with the same request flow as
	''' the other list classes here.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class RelationshipGroupToGroupList
    
		Private Sub New()
			MyBase.New
		End Sub
    
		Private Shared ReadOnly _specId As System.Guid
		''' <summary>
		''' Built from CreateListRow once, when the class is initialised, and handed to GetListRows
		''' so rows are created through RelationshipGroupToGroupListRow's Friend constructor.
		''' </summary>
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of RelationshipGroupToGroupListRow) = AddressOf CreateListRow
    
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property
    
		Private Shared Function CreateListRow(ByVal rowValues As String()) As RelationshipGroupToGroupListRow
			Return New RelationshipGroupToGroupListRow(rowValues)
		End Function
    
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
			Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function
    
		''' <summary>
		''' Rejects a Nothing or zero-length recordID with ArgumentException before contacting the
		''' provider. The filter is optional.
		''' </summary>
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String, ByVal filter As RelationshipGroupToGroupListFilterData) As RelationshipGroupToGroupListRow()
			If System.String.IsNullOrEmpty(recordID) Then
				Throw New System.ArgumentException("recordID is required for this datalist.", "recordID")
			End If
			Dim request As DataListLoadRequest = CreateRequest(provider)
			request.ContextRecordID = recordID
			If (Not (filter) Is Nothing) Then
				request.Parameters = filter.BuildDataFormItemForFilter
			End If
			Return GetRows(provider, request)
		End Function
    
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As RelationshipGroupToGroupListRow()
			' The overload for prebuilt requests, with no recordID check of its own.
			Return DataListServices.GetListRows(provider, _rowFactoryDelegate, request)
		End Function
	End Class
    
	''' <summary>
	''' One row of the group-to-group relationships list, filled by position from eight server
	''' strings.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<System.SerializableAttribute()> _
	Public NotInheritable Class RelationshipGroupToGroupListRow
    
		Private _ID As System.Guid
    
		Private _RECIPROCALCONSTITUENTID As System.Guid
    
		Private _RELATIONSHIP As String
    
		Private _NAME As String
    
		Private _STARTDATE As System.Nullable(Of Date)
    
		Private _ENDDATE As System.Nullable(Of Date)
    
		Private _ISGROUP As Boolean
    
		Private _ISHOUSEHOLD As Boolean
    
		Public Sub New()
			MyBase.New
		End Sub
    
		Friend Sub New(ByVal dataListRowValues As String())
			MyBase.New
			' The count argument is 7, and indices 0 through 7 are read, so the array needs eight
			' entries. The check uses RelationshipGroupToGroupList.SpecId.
			DataListServices.ValidateDataListOutputColumnCount(7, dataListRowValues, RelationshipGroupToGroupList.SpecId)
			_ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			_RECIPROCALCONSTITUENTID = DataListUtility.DataListStringValueToGuid(dataListRowValues(1))
			' Column 2 goes to RELATIONSHIP and column 3 to NAME. This order is the reverse of the
			' property declarations, so the mapping must follow these indices.
			_RELATIONSHIP = dataListRowValues(2)
			_NAME = dataListRowValues(3)
			_STARTDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(4))
			_ENDDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(5))
			' Columns 6 and 7 are converted to Boolean flags and fill ISGROUP and ISHOUSEHOLD.
			_ISGROUP = DataListUtility.DataListStringValueToBool(dataListRowValues(6))
			_ISHOUSEHOLD = DataListUtility.DataListStringValueToBool(dataListRowValues(7))
		End Sub
    
		Public Property ID() As System.Guid
			Get
				Return _ID
			End Get
			Set
				_ID = value
			End Set
		End Property
    
		Public Property RECIPROCALCONSTITUENTID() As System.Guid
			Get
				Return _RECIPROCALCONSTITUENTID
			End Get
			Set
				_RECIPROCALCONSTITUENTID = value
			End Set
		End Property
    
	Public Property RELATIONSHIP() As String
		Get
			Return _RELATIONSHIP
		End Get
		Set
			_RELATIONSHIP = value
		End Set
	End Property
    
	Public Property NAME() As String
		Get
			Return _NAME
		End Get
		Set
			_NAME = value
		End Set
	End Property
    
		Public Property STARTDATE() As System.Nullable(Of Date)
			Get
				Return _STARTDATE
			End Get
			Set
				_STARTDATE = value
			End Set
		End Property
    
		Public Property ENDDATE() As System.Nullable(Of Date)
			Get
				Return _ENDDATE
			End Get
			Set
				_ENDDATE = value
			End Set
		End Property
    
		Public Property ISGROUP() As Boolean
			Get
				Return _ISGROUP
			End Get
			Set
				_ISGROUP = value
			End Set
		End Property
    
		Public Property ISHOUSEHOLD() As Boolean
			Get
				Return _ISHOUSEHOLD
			End Get
			Set
				_ISHOUSEHOLD = value
			End Set
		End Property
	End Class
    
	''' <summary>
	''' Optional criteria for the group-to-group list. Unlike the student filter, both fields start
	''' with no value, so a new filter supplies no defaults.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<System.SerializableAttribute()> _
	Public NotInheritable Class RelationshipGroupToGroupListFilterData
    
		Private _ONLYCURRENT As System.Nullable(Of Boolean)
    
		Private _RECIPROCALTYPECODEID As System.Nullable(Of System.Guid)
    
		Public Sub New()
			MyBase.New
		End Sub
    
	Public Property ONLYCURRENT() As System.Nullable(Of Boolean)
		Get
			Return _ONLYCURRENT
		End Get
		Set
			_ONLYCURRENT = value
		End Set
	End Property
    
	Public Property RECIPROCALTYPECODEID() As System.Nullable(Of System.Guid)
		Get
			Return _RECIPROCALTYPECODEID
		End Get
		Set
			_RECIPROCALTYPECODEID = value
		End Set
	End Property
    
    ''' <summary>
    ''' Boxes ONLYCURRENT and then RECIPROCALTYPECODEID. Either one becomes Nothing when unset
    ''' before it reaches SetValueIfNotNull. For example, a filter with ONLYCURRENT = True and no
    ''' type passes True for the first key and Nothing for the second.
    ''' </summary>
    Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Dim item As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Dim valueToAdd As Object = Nothing
    
		valueToAdd = Me.ONLYCURRENT
		item.SetValueIfNotNull("ONLYCURRENT", valueToAdd)
		valueToAdd = Me.RECIPROCALTYPECODEID
		item.SetValueIfNotNull("RECIPROCALTYPECODEID", valueToAdd)
		' If nothing was stored, the method returns Nothing, and the caller's request.Parameters
		' is set to Nothing.
		If ((item.Values Is Nothing)  _
					OrElse (item.Values.Count = 0)) Then
			Return Nothing
		Else
			Return item
		End If
	End Function
	End Class
    
	''' <summary>
	''' Static access point for the list of individual-to-constituent-group relationships, built on
	''' the same CreateRequest and GetRows pattern.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class RelationshipIndividualToConstituentGroupList
    
		Private Sub New()
			MyBase.New
		End Sub
    
		Private Shared ReadOnly _specId As System.Guid
		''' <summary>
		''' This factory is tied to RelationshipIndividualToConstituentGroupListRow, so rows from
		''' this list are always built with that row type's column check.
		''' </summary>
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of RelationshipIndividualToConstituentGroupListRow) = AddressOf CreateListRow
    
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property
    
		Private Shared Function CreateListRow(ByVal rowValues As String()) As RelationshipIndividualToConstituentGroupListRow
			Return New RelationshipIndividualToConstituentGroupListRow(rowValues)
		End Function
    
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
			Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function
    
		''' <summary>
		''' Validates recordID, attaches it as the context record, and applies the filter's
		''' parameters only when a filter object is supplied.
		''' </summary>
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String, ByVal filter As RelationshipIndividualToConstituentGroupListFilterData) As RelationshipIndividualToConstituentGroupListRow()
			If System.String.IsNullOrEmpty(recordID) Then
				Throw New System.ArgumentException("recordID is required for this datalist.", "recordID")
			End If
			Dim request As DataListLoadRequest = CreateRequest(provider)
			request.ContextRecordID = recordID
			If (Not (filter) Is Nothing) Then
				request.Parameters = filter.BuildDataFormItemForFilter
			End If
			Return GetRows(provider, request)
		End Function
    
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As RelationshipIndividualToConstituentGroupListRow()
			Return DataListServices.GetListRows(provider, _rowFactoryDelegate, request)
		End Function
	End Class
    
	''' <summary>
	''' One row of the individual-to-constituent-group list. Its column layout matches
	''' RelationshipGroupToGroupListRow, except that column 1 is stored in RECIPROCALID.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<System.SerializableAttribute()> _
	Public NotInheritable Class RelationshipIndividualToConstituentGroupListRow
    
		Private _ID As System.Guid
    
		Private _RECIPROCALID As System.Guid
    
		Private _RELATIONSHIP As String
    
		Private _NAME As String
    
		Private _STARTDATE As System.Nullable(Of Date)
    
		Private _ENDDATE As System.Nullable(Of Date)
    
		Private _ISGROUP As Boolean
    
		Private _ISHOUSEHOLD As Boolean
    
		Public Sub New()
			MyBase.New
		End Sub
    
		Friend Sub New(ByVal dataListRowValues As String())
			MyBase.New
			' The count argument is 7, and indices 0 through 7 are read, so eight entries are
			' needed. The check names this list's SpecId.
			DataListServices.ValidateDataListOutputColumnCount(7, dataListRowValues, RelationshipIndividualToConstituentGroupList.SpecId)
			_ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
			_RECIPROCALID = DataListUtility.DataListStringValueToGuid(dataListRowValues(1))
			' As in the group-to-group row, column 2 is RELATIONSHIP and column 3 is NAME.
			_RELATIONSHIP = dataListRowValues(2)
			_NAME = dataListRowValues(3)
			_STARTDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(4))
			_ENDDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(5))
			_ISGROUP = DataListUtility.DataListStringValueToBool(dataListRowValues(6))
			_ISHOUSEHOLD = DataListUtility.DataListStringValueToBool(dataListRowValues(7))
		End Sub
    
		Public Property ID() As System.Guid
			Get
				Return _ID
			End Get
			Set
				_ID = value
			End Set
		End Property
    
		Public Property RECIPROCALID() As System.Guid
			Get
				Return _RECIPROCALID
			End Get
			Set
				_RECIPROCALID = value
			End Set
		End Property
    
	Public Property RELATIONSHIP() As String
		Get
			Return _RELATIONSHIP
		End Get
		Set
			_RELATIONSHIP = value
		End Set
	End Property
    
	Public Property NAME() As String
		Get
			Return _NAME
		End Get
		Set
			_NAME = value
		End Set
	End Property
    
		Public Property STARTDATE() As System.Nullable(Of Date)
			Get
				Return _STARTDATE
			End Get
			Set
				_STARTDATE = value
			End Set
		End Property
    
		Public Property ENDDATE() As System.Nullable(Of Date)
			Get
				Return _ENDDATE
			End Get
			Set
				_ENDDATE = value
			End Set
		End Property
    
		Public Property ISGROUP() As Boolean
			Get
				Return _ISGROUP
			End Get
			Set
				_ISGROUP = value
			End Set
		End Property
    
		Public Property ISHOUSEHOLD() As Boolean
			Get
				Return _ISHOUSEHOLD
			End Get
			Set
				_ISHOUSEHOLD = value
			End Set
		End Property
	End Class
    
	''' <summary>
	''' Optional criteria for the individual-to-constituent-group list: a current-only flag and a
	''' reciprocal type identifier. Both start with no value.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<System.SerializableAttribute()> _
	Public NotInheritable Class RelationshipIndividualToConstituentGroupListFilterData
    
		Private _ONLYCURRENT As System.Nullable(Of Boolean)
    
		Private _RECIPROCALTYPECODEID As System.Nullable(Of System.Guid)
    
		Public Sub New()
			MyBase.New
		End Sub
    
	Public Property ONLYCURRENT() As System.Nullable(Of Boolean)
		Get
			Return _ONLYCURRENT
		End Get
		Set
			_ONLYCURRENT = value
		End Set
	End Property
    
	Public Property RECIPROCALTYPECODEID() As System.Nullable(Of System.Guid)
		Get
			Return _RECIPROCALTYPECODEID
		End Get
		Set
			_RECIPROCALTYPECODEID = value
		End Set
	End Property
    
    ''' <summary>
    ''' Each unset Nullable boxes to Nothing before SetValueIfNotNull. The item is returned only
    ''' when its Values collection exists and is not empty, and otherwise the result is Nothing.
    ''' </summary>
    Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Dim item As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Dim valueToAdd As Object = Nothing
    
		valueToAdd = Me.ONLYCURRENT
		item.SetValueIfNotNull("ONLYCURRENT", valueToAdd)
		valueToAdd = Me.RECIPROCALTYPECODEID
		item.SetValueIfNotNull("RECIPROCALTYPECODEID", valueToAdd)
		If ((item.Values Is Nothing)  _
					OrElse (item.Values.Count = 0)) Then
			Return Nothing
		Else
			Return item
		End If
	End Function
	End Class
    
	''' <summary>
	''' Static access point for the individual-to-individual relationships list. Rows come from
	''' RelationshipIndividualToIndividualListRow, and the optional filter is
	''' RelationshipIndividualToIndividualListFilterData.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class RelationshipIndividualToIndividualList
    
		Private Sub New()
			MyBase.New
		End Sub
    
		Private Shared ReadOnly _specId As System.Guid
		''' <summary>
		''' Created once from CreateListRow and passed to GetListRows, so each returned string array
		''' becomes a RelationshipIndividualToIndividualListRow.
		''' </summary>
		Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of RelationshipIndividualToIndividualListRow) = AddressOf CreateListRow
    
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property
    
		Private Shared Function CreateListRow(ByVal rowValues As String()) As RelationshipIndividualToIndividualListRow
			Return New RelationshipIndividualToIndividualListRow(rowValues)
		End Function
    
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
			Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
		End Function
    
		''' <summary>
		''' A Nothing or zero-length recordID throws ArgumentException naming recordID. Otherwise
		''' the request gets the context record, plus the filter's parameters when a filter is
		''' given.
		''' </summary>
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String, ByVal filter As RelationshipIndividualToIndividualListFilterData) As RelationshipIndividualToIndividualListRow()
			If System.String.IsNullOrEmpty(recordID) Then
				Throw New System.ArgumentException("recordID is required for this datalist.", "recordID")
			End If
			Dim request As DataListLoadRequest = CreateRequest(provider)
			request.ContextRecordID = recordID
			If (Not (filter) Is Nothing) Then
				request.Parameters = filter.BuildDataFormItemForFilter
			End If
			Return GetRows(provider, request)
		End Function
    
		''' <summary>
		''' Uses the request as it stands. The caller must fill ContextRecordID, because this
		''' overload does not check it.
		''' </summary>
		Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As RelationshipIndividualToIndividualListRow()
			Return DataListServices.GetListRows(provider, _rowFactoryDelegate, request)
		End Function
	End Class
    
End Namespace
