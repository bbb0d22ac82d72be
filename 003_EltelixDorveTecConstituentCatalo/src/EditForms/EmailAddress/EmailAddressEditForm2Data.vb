Namespace EditForms.EmailAddress
''' <summary>
''' Typed data for the email address edit form. Load fills every property, but save sends only the
''' fields listed in BuildDataFormItemForSave. SPOUSENAME, ISHOUSEHOLD, ISHOUSEHOLDMEMBER,
''' FORCEDPRIMARY, CANEDITPRIMARY, INVALIDFIELDS, ORIGINCODE, INVALIDEMAIL, EMAILBOUNCEDDATE and the
''' household member list are therefore read-only here.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class EmailAddressEditForm2Data
	Inherits Global.Eltelix.DorveTec.WebAPI.EditFormData

	''' <summary>
	''' Invokes the parent constructor(Nothing)
	''' </summary>
	Public Sub New()
		' Creates an empty instance with no record ID, for building a save from scratch.
		MyBase.New(Nothing)
	End Sub

	''' <summary>
	''' Used for a load reply. The record ID always comes from the request, so request must not be
	''' Nothing. A missing reply or form item leaves every property unset rather than failing.
	''' </summary>
	Friend Sub New(ByVal reply As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
		MyBase.New(request.RecordID)
		If ((reply Is Nothing) OrElse (reply.DataFormItem Is Nothing)) Then Return
		Me.SetValues(reply.DataFormItem)
	End Sub

	''' <summary>
	''' Wraps a form item that is already loaded. Passing Nothing yields an instance with all
	''' properties unset.
	''' </summary>
	Public Sub New(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		If ((dfi Is Nothing) OrElse (dfi Is Nothing)) Then Return
		Me.SetValues(dfi)
	End Sub

	''' <summary>
	''' Parses a serialized form item through the base class.
	''' </summary>
	Public Sub New(ByVal dataFormItemXml As String)
		MyBase.SetValuesFromDataFormItem(dataFormItemXml)
	End Sub


	''' <summary>
	''' Email type identifier</summary>
	Public Property EMAILADDRESSTYPECODEID As System.Nullable(Of System.Guid)

	''' <summary>
	''' Email address</summary>
	Public Property EMAILADDRESS As System.String

	''' <summary>
	''' Primary email flag</summary>
	Public Property [PRIMARY] As System.Nullable(Of System.Boolean)

	''' <summary>
	''' Do not email flag</summary>
	Public Property DONOTEMAIL As System.Nullable(Of System.Boolean)

	''' <summary>
	''' Spouse name</summary>
	Public Property SPOUSENAME As System.String

	''' <summary>
	''' Indicates if the spouse already has a matching email address</summary>
	Public Property SPOUSEHASMATCHINGEMAILADDRESS As System.Nullable(Of System.Boolean)

	''' <summary>
	''' Update matching spouse email address flag</summary>
	Public Property UPDATEMATCHINGSPOUSEEMAILADDRESS As System.Nullable(Of System.Boolean)

	''' <summary>
	''' Indicates if the constituent is a household for a joint interview</summary>
	Public Property ISHOUSEHOLD As System.Nullable(Of System.Boolean)

	''' <summary>
	''' Indicates if the constituent is a member of a household for a joint interview</summary>
	Public Property ISHOUSEHOLDMEMBER As System.Nullable(Of System.Boolean)

	''' <summary>
	''' Update matching household member email address flag</summary>
	Public Property UPDATEMATCHINGHOUSEHOLDEMAILADDRESS As System.Nullable(Of System.Boolean)

	''' <summary>
	''' List of matching household member constituent identifiers</summary>
	''' <remarks>
	''' This data item is modelled to be a child list data item with key composed of 1 columns.It's shape is defined by 'MATCHINGHOUSEHOLDMEMBERS_DATAITEM'</remarks>
	Public MATCHINGHOUSEHOLDMEMBERS As [MATCHINGHOUSEHOLDMEMBERS_DATAITEM]()

	''' <summary>
	''' Information source code identifier</summary>
	Public Property INFOSOURCECODEID As System.Nullable(Of System.Guid)

	''' <summary>
	''' Information source comments</summary>
	Public Property INFOSOURCECOMMENTS As System.String

	''' <summary>
	''' Constituent data review rollback reason code identifier</summary>
	Public Property CONSTITUENTDATAREVIEWROLLBACKREASONID As System.Nullable(Of System.Guid)

	''' <summary>
	''' Indicates if the value of the primary field was modified programmtically, (i.e. from the previous primary value set to false to the new one always primary), and could not be by the user</summary>
	Public Property FORCEDPRIMARY As System.Nullable(Of System.Boolean)

	''' <summary>
	''' Indicates if primary indicator can be edited by the user</summary>
	Public Property CANEDITPRIMARY As System.Nullable(Of System.Boolean)

	''' <summary>
	''' ValidationManager invalid fields</summary>
	Public Property INVALIDFIELDS As System.String

	''' <summary>
	''' Type of origin of the record</summary>
	Public Property ORIGINCODE As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.EmailAddress.EmailAddressEditForm2Data.ORIGINCODEVALUES

	''' <summary>
	''' Start date</summary>
	Public Property STARTDATE As System.Nullable(Of System.DateTime)

	''' <summary>
	''' End date</summary>
	Public Property ENDDATE As System.Nullable(Of System.DateTime)

	''' <summary>
	''' Invalid email flag</summary>
	Public Property INVALIDEMAIL As System.Nullable(Of System.Boolean)

	''' <summary>
	''' Bounced date</summary>
	Public Property EMAILBOUNCEDDATE As System.Nullable(Of System.DateTime)

	''' <summary>
	''' Unique identifier for the edit form data.</summary>
	Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
		Get
			Return EmailAddressEditForm2.SpecId
		End Get
	End Property

	''' <summary>
	''' Builds a DataFormItem from the properties that are assigned.
	''' </summary>
	''' <returns></returns>
	Public Overrides Function ToDataFormItem() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Return Me.BuildDataFormItemForSave
	End Function

	''' <summary>
	''' Sets the properties of this class with the values from the given DataFormItem.
	''' </summary>
	''' <param name="dfi"></param>
	''' <remarks></remarks>
	Friend Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)

		' Each lookup assigns its property only when the field is present. A field missing from
		' the item therefore leaves its Nullable property at Nothing rather than False or
		' Guid.Empty.
		Dim dateValue As System.Nullable(Of System.DateTime) = Nothing
		Dim value As Object = Nothing
		Dim v As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
		Dim str As String = Nothing
		Dim guidValue As System.Guid = Nothing
		Dim boolValue As Boolean = Nothing

		str = Nothing
		guidValue = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSTYPECODEID", guidValue) Then Me.EMAILADDRESSTYPECODEID = guidValue
		str = Nothing
		If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS", str) Then Me.EMAILADDRESS = str
		boolValue = False
		If dfi.TryGetValueForPropertyAssignment("PRIMARY", boolValue) Then Me.PRIMARY = boolValue
		boolValue = False
		If dfi.TryGetValueForPropertyAssignment("DONOTEMAIL", boolValue) Then Me.DONOTEMAIL = boolValue
		str = Nothing
		If dfi.TryGetValueForPropertyAssignment("SPOUSENAME", str) Then Me.SPOUSENAME = str
		boolValue = False
		If dfi.TryGetValueForPropertyAssignment("SPOUSEHASMATCHINGEMAILADDRESS", boolValue) Then Me.SPOUSEHASMATCHINGEMAILADDRESS = boolValue
		boolValue = False
		If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGSPOUSEEMAILADDRESS", boolValue) Then Me.UPDATEMATCHINGSPOUSEEMAILADDRESS = boolValue
		boolValue = False
		If dfi.TryGetValueForPropertyAssignment("ISHOUSEHOLD", boolValue) Then Me.ISHOUSEHOLD = boolValue
		boolValue = False
		If dfi.TryGetValueForPropertyAssignment("ISHOUSEHOLDMEMBER", boolValue) Then Me.ISHOUSEHOLDMEMBER = boolValue
		boolValue = False
		If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGHOUSEHOLDEMAILADDRESS", boolValue) Then Me.UPDATEMATCHINGHOUSEHOLDEMAILADDRESS = boolValue
		value = Nothing
		v = Nothing
		' The child list is rebuilt row by row in source order. A missing field, Nothing or DBNull
		' leaves MATCHINGHOUSEHOLDMEMBERS unchanged. A list that is present but empty gives an
		' empty array, not Nothing.
		If dfi.TryGetValue("MATCHINGHOUSEHOLDMEMBERS", v) Then
			If (Not (v) Is Nothing) Then
				value = v.Value
				If ((Not (value) Is Nothing) AndAlso (value IsNot System.DBNull.Value)) Then
					' Items is resolved at run time through late binding, so a value without an
					' Items member fails here rather than at compile time.
					value = DirectCast(value, System.Object).Items
					If (Not value Is Nothing) Then
						Dim arl As System.Collections.Generic.List(Of EmailAddressEditForm2Data.MATCHINGHOUSEHOLDMEMBERS_DATAITEM) = New List(Of EmailAddressEditForm2Data.MATCHINGHOUSEHOLDMEMBERS_DATAITEM)
						For Each row As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In DirectCast(value, System.Collections.IEnumerable)
							Dim listItem As EmailAddressEditForm2Data.MATCHINGHOUSEHOLDMEMBERS_DATAITEM = New EmailAddressEditForm2Data.MATCHINGHOUSEHOLDMEMBERS_DATAITEM
							listItem.SetValues(row)
							arl.Add(listItem)
						Next
						value = arl.ToArray
						' Replaces the whole array. Rows are not merged with any earlier list.
						Me.MATCHINGHOUSEHOLDMEMBERS = value
					End If
				End If
			End If
		End If
		guidValue = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("INFOSOURCECODEID", guidValue) Then Me.INFOSOURCECODEID = guidValue
		str = Nothing
		If dfi.TryGetValueForPropertyAssignment("INFOSOURCECOMMENTS", str) Then Me.INFOSOURCECOMMENTS = str
		guidValue = System.Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("CONSTITUENTDATAREVIEWROLLBACKREASONID", guidValue) Then Me.CONSTITUENTDATAREVIEWROLLBACKREASONID = guidValue
		boolValue = False
		If dfi.TryGetValueForPropertyAssignment("FORCEDPRIMARY", boolValue) Then Me.FORCEDPRIMARY = boolValue
		boolValue = False
		If dfi.TryGetValueForPropertyAssignment("CANEDITPRIMARY", boolValue) Then Me.CANEDITPRIMARY = boolValue
		str = Nothing
		If dfi.TryGetValueForPropertyAssignment("INVALIDFIELDS", str) Then Me.INVALIDFIELDS = str
		value = Nothing
		v = Nothing
		' ORIGINCODE may arrive as a data list string or as a number. Both are converted to the
		' ORIGINCODEVALUES integer, so 1 becomes Web_Forms. When the field is absent, the
		' non-nullable property keeps its default of 0, which is User.
		If dfi.TryGetValue("ORIGINCODE", v) Then
			If (Not (v) Is Nothing) Then
				value = v.Value
				If ((Not (value) Is Nothing) AndAlso (value IsNot System.DBNull.Value)) Then
					If TypeOf (value) Is String Then
						Me.ORIGINCODE = DataListUtility.DataListStringValueToInt(CType(value, String))
					Else
						Me.ORIGINCODE = CType(value, Integer)
					End If
				End If
			End If
		End If
		If dfi.TryGetValueForPropertyAssignment("STARTDATE", dateValue) Then Me.STARTDATE = dateValue
		If dfi.TryGetValueForPropertyAssignment("ENDDATE", dateValue) Then Me.ENDDATE = dateValue
		boolValue = False
		If dfi.TryGetValueForPropertyAssignment("INVALIDEMAIL", boolValue) Then Me.INVALIDEMAIL = boolValue
		If dfi.TryGetValueForPropertyAssignment("EMAILBOUNCEDDATE", dateValue) Then Me.EMAILBOUNCEDDATE = dateValue
	End Sub

	''' <summary>
	''' Constructs DataFormItem from the assigned edit form data.
	''' </summary>
	Private Function BuildDataFormItemForSave() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		' Only values that are not Nothing are written. Setting a property to Nothing leaves that
		' field out of the save rather than sending an empty value.
		Dim dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
		Dim value As Object = Nothing
		value = Me.EMAILADDRESSTYPECODEID
		dfi.SetValueIfNotNull("EMAILADDRESSTYPECODEID", value)
		value = Me.EMAILADDRESS
		dfi.SetValueIfNotNull("EMAILADDRESS", value)
		value = Me.[PRIMARY]
		dfi.SetValueIfNotNull("PRIMARY", value)
		value = Me.DONOTEMAIL
		dfi.SetValueIfNotNull("DONOTEMAIL", value)
		value = Me.UPDATEMATCHINGSPOUSEEMAILADDRESS
		dfi.SetValueIfNotNull("UPDATEMATCHINGSPOUSEEMAILADDRESS", value)
		value = Me.UPDATEMATCHINGHOUSEHOLDEMAILADDRESS
		dfi.SetValueIfNotNull("UPDATEMATCHINGHOUSEHOLDEMAILADDRESS", value)
		value = Me.INFOSOURCECODEID
		dfi.SetValueIfNotNull("INFOSOURCECODEID", value)
		value = Me.INFOSOURCECOMMENTS
		dfi.SetValueIfNotNull("INFOSOURCECOMMENTS", value)
		value = Me.CONSTITUENTDATAREVIEWROLLBACKREASONID
		dfi.SetValueIfNotNull("CONSTITUENTDATAREVIEWROLLBACKREASONID", value)
		value = Me.STARTDATE
		dfi.SetValueIfNotNull("STARTDATE", value)
		value = Me.ENDDATE
		dfi.SetValueIfNotNull("ENDDATE", value)
		Return dfi
	End Function

	''' <summary>
	''' Routes the base class's form item entry point to the typed SetValues.
	''' </summary>
	Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		SetValues(dataFormItem)
	End Sub


	''' <summary>
	''' Type of origin of the record</summary>
	Public Enum ORIGINCODEVALUES
		''' <summary>
		''' These numbers must match the integers that arrive in ORIGINCODE, since load casts them
		''' straight to this enum.
		''' </summary>
		[User] = 0
		[Web_Forms] = 1
	End Enum


	''' <summary>
	''' List of matching household member constituent identifiers</summary>
	''' <remarks>
	''' This data item is modelled to be a child list data item with key composed of 1 columns</remarks>
	Public NotInheritable Class MATCHINGHOUSEHOLDMEMBERS_DATAITEM

		''' <summary>
		''' Household member constituent identifier</summary>
		Public Property CONSTITUENTID As System.Nullable(Of System.Guid)

		''' <summary>
		''' Name</summary>
		Public Property NAME As System.String

		''' <summary>
		''' Relationship to primary</summary>
		Public Property RELATIONSHIPTOPRIMARY As System.String

		''' <summary>
		''' Sets the properties of this class with the values from the given DataFormItem.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)

			' Fills one household member row. A field absent from the row leaves its property
			' Nothing.
			Dim value As Object = Nothing
			Dim v As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim str As String = Nothing
			Dim guidValue As System.Guid = Nothing

			str = Nothing
			guidValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", guidValue) Then Me.CONSTITUENTID = guidValue
			str = Nothing
			If dfi.TryGetValueForPropertyAssignment("NAME", str) Then Me.NAME = str
			str = Nothing
			If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTOPRIMARY", str) Then Me.RELATIONSHIPTOPRIMARY = str
		End Sub

		''' <summary>
		''' Constructs DataFormItem from the assigned edit form data.
		''' </summary>
		Friend Function BuildDataFormItemForSave() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			' Builds one household member row. Values that are Nothing are left out of the row.
			Dim dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
			Dim value As Object = Nothing
			value = Me.CONSTITUENTID
			dfi.SetValueIfNotNull("CONSTITUENTID", value)
			value = Me.NAME
			dfi.SetValueIfNotNull("NAME", value)
			value = Me.RELATIONSHIPTOPRIMARY
			dfi.SetValueIfNotNull("RELATIONSHIPTOPRIMARY", value)
			Return dfi
		End Function
	End Class
End Class
End Namespace
