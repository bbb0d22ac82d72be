' Holds the field values of the organization add form and converts them to and from the platform's
' DataFormItem shape. Loading goes through SetValues, which is reached from the non-default
' constructors and from SetValuesFromDataFormItem. SetValues copies each field found in the item
' onto its property and leaves any absent field at its current value. Saving goes the other way:
' ToDataFormItem calls BuildDataFormItemForSave, which writes every property except the two
' country lists. The two nested classes hold the rows of those country lists; each fills itself
' from one child DataFormItem, and the outer SetValues gathers the rows into arrays.
Namespace AddForms.Constituent
'''<summary>
''' Organization Contact Information property bag
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class OrganizationRecordAddDataFormData
Inherits Global.Eltelix.DorveTec.WebAPI.AddFormData
	'''<summary>
	''' Organization name
	'''</summary>
	Public Property [NAME]() As String
	'''<summary>
	''' Web address
	'''</summary>
	Public Property [WEBADDRESS]() As String
	'''<summary>
	''' Organization logo
	'''</summary>
	Public Property [PICTURE]() As Byte()
	'''<summary>
	''' Organization logo thumbnail
	'''</summary>
	Public Property [PICTURETHUMBNAIL]() As Byte()
	'''<summary>
	''' Industry
	'''</summary>
	Public Property [INDUSTRYCODEID]() As System.Nullable(Of System.Guid)
	'''<summary>
	''' Number of employees
	'''</summary>
	Public Property [NUMEMPLOYEES]() As System.Nullable(Of Integer) = CType(0,System.Nullable(Of Integer))
	'''<summary>
	''' Number of subsidiaries
	'''</summary>
	Public Property [NUMSUBSIDIARIES]() As System.Nullable(Of Integer) = CType(0,System.Nullable(Of Integer))
	'''<summary>
	''' Affiliated organization
	'''</summary>
	Public Property [PARENTCORPID]() As System.Nullable(Of System.Guid)
	'''<summary>
	''' Type
	'''</summary>
	Public Property [ADDRESS_ADDRESSTYPECODEID]() As System.Nullable(Of System.Guid)
	'''<summary>
	''' Address
	'''</summary>
	Public Property [ADDRESS_ADDRESSBLOCK]() As String
	'''<summary>
	''' City
	'''</summary>
	Public Property [ADDRESS_CITY]() As String
	'''<summary>
	''' State
	'''</summary>
	Public Property [ADDRESS_STATEID]() As System.Nullable(Of System.Guid)
	'''<summary>
	''' ZIP code
	'''</summary>
	Public Property [ADDRESS_POSTCODE]() As String
	'''<summary>
	''' Country
	'''</summary>
	Public Property [ADDRESS_COUNTRYID]() As System.Nullable(Of System.Guid)
	'''<summary>
	''' Do not mail
	'''</summary>
	Public Property [ADDRESS_DONOTMAIL]() As System.Nullable(Of Boolean) = CType(False,System.Nullable(Of Boolean))
	'''<summary>
	''' Reason
	'''</summary>
	Public Property [ADDRESS_DONOTMAILREASONCODEID]() As System.Nullable(Of System.Guid)
	'''<summary>
	''' Type
	'''</summary>
	Public Property [PHONE_PHONETYPECODEID]() As System.Nullable(Of System.Guid)
	'''<summary>
	''' Phone number
	'''</summary>
	Public Property [PHONE_NUMBER]() As String
	'''<summary>
	''' Type
	'''</summary>
	Public Property [EMAILADDRESS_EMAILADDRESSTYPECODEID]() As System.Nullable(Of System.Guid)
	'''<summary>
	''' Email address
	'''</summary>
	Public Property [EMAILADDRESS_EMAILADDRESS]() As String
	'''<summary>
	''' Establish security groups
	'''</summary>
	Public Property [SKIP_ADDING_SECURITYGROUPS]() As System.Nullable(Of Boolean) = CType(False,System.Nullable(Of Boolean))
	''' <summary>
	''' A datalist fill item group for Country.
	''' </summary>
	Public ZIPLOOKUPCOUNTRIES() As ZIPLOOKUPCOUNTRIES_DATAITEM
	'''<summary>
	''' Omit from AutoAddress validation
	'''</summary>
	Public Property [OMITFROMVALIDATION]() As System.Nullable(Of Boolean) = CType(False,System.Nullable(Of Boolean))
	'''<summary>
	''' DPC
	'''</summary>
	Public Property [DPC]() As String
	'''<summary>
	''' CART
	'''</summary>
	Public Property [CART]() As String
	'''<summary>
	''' LOT
	'''</summary>
	Public Property [LOT]() As String
	'''<summary>
	''' County
	'''</summary>
	Public Property [COUNTYCODEID]() As System.Nullable(Of System.Guid)
	'''<summary>
	''' Congressional district
	'''</summary>
	Public Property [CONGRESSIONALDISTRICTCODEID]() As System.Nullable(Of System.Guid)
	'''<summary>
	''' Last Validation Attempt Date
	'''</summary>
	Public Property [LASTVALIDATIONATTEMPTDATE]() As System.Nullable(Of Date)
	'''<summary>
	''' Validation Message
	'''</summary>
	Public Property [VALIDATIONMESSAGE]() As String
	'''<summary>
	''' Certification Status
	'''</summary>
	Public Property [CERTIFICATIONDATA]() As System.Nullable(Of Integer) = CType(0,System.Nullable(Of Integer))
	''' <summary>
	''' A datalist fill item group for Country.
	''' </summary>
	Public VALIDATIONCOUNTRIES() As VALIDATIONCOUNTRIES_DATAITEM
	'''<summary>
	''' Primary
	'''</summary>
	Public Property [ISPRIMARY]() As System.Nullable(Of Boolean) = CType(False,System.Nullable(Of Boolean))
	'''<summary>
	''' Use constituent's existing site records
	'''</summary>
	Public Property [SKIP_ADDING_SITES]() As System.Nullable(Of Boolean) = CType(False,System.Nullable(Of Boolean))
	'''<summary>
	''' Information source
	'''</summary>
	Public Property [INFOSOURCECODEID]() As System.Nullable(Of System.Guid)
	''' <summary>
	''' Ties this bag to its form definition. The ID comes from OrganizationRecordAddDataForm.SpecId
	''' and not from any stored field, so every instance reports the same value.
	''' </summary>
	Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
		Get
			Return OrganizationRecordAddDataForm.SpecId
		End Get
	End Property
	''' <summary>
	''' Leaves every property at its declared initial value: NUMEMPLOYEES, NUMSUBSIDIARIES and
	''' CERTIFICATIONDATA start at 0, the five flags with initializers start at False, and the rest
	''' start at Nothing.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' Builds the bag from a load reply; the request argument is not read. If the reply or its
	''' DataFormItem is Nothing, the constructor does not fail; it returns a bag holding only the
	''' declared initial values.
	''' </summary>
	Friend Sub New(ByVal reply As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
		MyBase.New
		If ((reply Is Nothing)  _
					OrElse (reply.DataFormItem Is Nothing)) Then
		Else
			SetValues(reply.DataFormItem)
		End If
	End Sub
	
	''' <summary>
	''' Fills the bag straight from an item. A Nothing item gives an unfilled bag, because SetValues
	''' returns at once.
	''' </summary>
	Public Sub New(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		MyBase.New
		SetValues(dfi)
	End Sub
	
	''' <summary>
	''' Loads from serialized item XML by calling SetValuesFromDataFormItem with a String argument.
	''' That is not the DataFormItem overload declared further down in this class.
	''' </summary>
	Public Sub New(ByVal dataFormItemXml As String)
		MyBase.New
		Me.SetValuesFromDataFormItem(dataFormItemXml)
	End Sub
	
	''' <summary>
	''' Builds a new item from the current property values on each call, so the result reflects
	''' whatever was set after loading.
	''' </summary>
	Public Overrides Function ToDataFormItem() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Return Me.BuildDataFormItemForSave
	End Function
	
	''' <summary>
	''' Copies values from the item onto the properties one field at a time. A key missing from the
	''' item leaves its property untouched, so calling this on a bag that is already filled merges
	''' the two. For example, an item holding only NAME sets NAME and leaves NUMEMPLOYEES at 0 and
	''' ISPRIMARY at False. The property is assigned only when TryGetValueForPropertyAssignment
	''' returns True.
	''' </summary>
	Friend Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		If (dfi Is Nothing) Then
			Return
		End If
		'object used to hold temp values
		Dim vo As Object = Nothing
		'field value used to set values
		Dim fv As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
		'audit time for newer date/time
		Dim audit_time As System.Nullable(Of Date)
		'temp value for setting guid type properties
		Dim temp_guid As Global.System.Guid
		'temp boolean value for setting boolean data
		Dim temp_boolean As Boolean
		'temp string value for setting string data
		Dim temp_string As String
		temp_string = Nothing
		If dfi.TryGetValueForPropertyAssignment("NAME", temp_string) Then
			Me.NAME = temp_string
		End If
		temp_string = Nothing
		If dfi.TryGetValueForPropertyAssignment("WEBADDRESS", temp_string) Then
			Me.WEBADDRESS = temp_string
		End If
		vo = Nothing
		fv = Nothing
		' PICTURE uses the raw field value instead of the typed helper, because the value can
		' arrive either as text or as a byte array. Text is turned into bytes by
		' DataListUtility.DataListStringValueToByteArray. A Nothing or DBNull value leaves the
		' property unchanged. Any other runtime type goes to CType to Byte(), which throws
		' InvalidCastException if it cannot convert.
		If dfi.TryGetValue("PICTURE", fv) Then
			If (fv Is Nothing) Then
			Else
				vo = fv.Value
				If ((vo Is Nothing)  _
							OrElse (vo Is DBNull.Value)) Then
				Else
					If TypeOf vo Is String Then
						Me.PICTURE = DataListUtility.DataListStringValueToByteArray(CType(vo,String))
					Else
						Me.PICTURE = CType(vo,Byte())
					End If
				End If
			End If
		End If
		vo = Nothing
		fv = Nothing
		' Same handling as PICTURE: text goes through DataListStringValueToByteArray, a byte array
		' is stored as is, and Nothing or DBNull keeps the current value.
		If dfi.TryGetValue("PICTURETHUMBNAIL", fv) Then
			If (fv Is Nothing) Then
			Else
				vo = fv.Value
				If ((vo Is Nothing)  _
							OrElse (vo Is DBNull.Value)) Then
				Else
					If TypeOf vo Is String Then
						Me.PICTURETHUMBNAIL = DataListUtility.DataListStringValueToByteArray(CType(vo,String))
					Else
						Me.PICTURETHUMBNAIL = CType(vo,Byte())
					End If
				End If
			End If
		End If
		' In Visual Basic, assigning Nothing to a Guid gives Guid.Empty, not a null. When the
		' lookup succeeds, the value is wrapped into the Nullable(Of Guid) property.
		temp_guid = Nothing
		If dfi.TryGetValueForPropertyAssignment("INDUSTRYCODEID", temp_guid) Then
			Me.INDUSTRYCODEID = temp_guid
		End If
		vo = Nothing
		fv = Nothing
		' Counts may arrive as text, which DataListStringValueToInt converts. Any other value is
		' converted with CType. A Nothing or DBNull field keeps the declared 0; it does not clear
		' the property to Nothing.
		If dfi.TryGetValue("NUMEMPLOYEES", fv) Then
			If (fv Is Nothing) Then
			Else
				vo = fv.Value
				If ((vo Is Nothing)  _
							OrElse (vo Is DBNull.Value)) Then
				Else
					If TypeOf vo Is String Then
						Me.NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(CType(vo,String))
					Else
						Me.NUMEMPLOYEES = CType(vo,System.Nullable(Of Integer))
					End If
				End If
			End If
		End If
		vo = Nothing
		fv = Nothing
		' Follows the same text-or-value rule as NUMEMPLOYEES, and likewise keeps its initial 0
		' when the field is Nothing or DBNull.
		If dfi.TryGetValue("NUMSUBSIDIARIES", fv) Then
			If (fv Is Nothing) Then
			Else
				vo = fv.Value
				If ((vo Is Nothing)  _
							OrElse (vo Is DBNull.Value)) Then
				Else
					If TypeOf vo Is String Then
						Me.NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(CType(vo,String))
					Else
						Me.NUMSUBSIDIARIES = CType(vo,System.Nullable(Of Integer))
					End If
				End If
			End If
		End If
		temp_guid = Nothing
		If dfi.TryGetValueForPropertyAssignment("PARENTCORPID", temp_guid) Then
			Me.PARENTCORPID = temp_guid
		End If
		temp_guid = Nothing
		If dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSTYPECODEID", temp_guid) Then
			Me.ADDRESS_ADDRESSTYPECODEID = temp_guid
		End If
		temp_string = Nothing
		If dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSBLOCK", temp_string) Then
			Me.ADDRESS_ADDRESSBLOCK = temp_string
		End If
		temp_string = Nothing
		If dfi.TryGetValueForPropertyAssignment("ADDRESS_CITY", temp_string) Then
			Me.ADDRESS_CITY = temp_string
		End If
		temp_guid = Nothing
		If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATEID", temp_guid) Then
			Me.ADDRESS_STATEID = temp_guid
		End If
		vo = Nothing
		fv = Nothing
		' Both branches cast to String, so a non-String value goes through Visual Basic's
		' Object-to-String conversion. For example, a boxed Integer 12345 would be stored as
		' "12345". Nothing or DBNull leaves the post code unchanged.
		If dfi.TryGetValue("ADDRESS_POSTCODE", fv) Then
			If (fv Is Nothing) Then
			Else
				vo = fv.Value
				If ((vo Is Nothing)  _
							OrElse (vo Is DBNull.Value)) Then
				Else
					If TypeOf vo Is String Then
						Me.ADDRESS_POSTCODE = CType(vo,String)
					Else
						Me.ADDRESS_POSTCODE = CType(vo,String)
					End If
				End If
			End If
		End If
		temp_guid = Nothing
		If dfi.TryGetValueForPropertyAssignment("ADDRESS_COUNTRYID", temp_guid) Then
			Me.ADDRESS_COUNTRYID = temp_guid
		End If
		' Assigning Nothing to a Boolean in Visual Basic gives False. A successful lookup replaces
		' that with the stored flag before it is wrapped into the nullable property.
		temp_boolean = Nothing
		If dfi.TryGetValueForPropertyAssignment("ADDRESS_DONOTMAIL", temp_boolean) Then
			Me.ADDRESS_DONOTMAIL = temp_boolean
		End If
		temp_guid = Nothing
		If dfi.TryGetValueForPropertyAssignment("ADDRESS_DONOTMAILREASONCODEID", temp_guid) Then
			Me.ADDRESS_DONOTMAILREASONCODEID = temp_guid
		End If
		temp_guid = Nothing
		If dfi.TryGetValueForPropertyAssignment("PHONE_PHONETYPECODEID", temp_guid) Then
			Me.PHONE_PHONETYPECODEID = temp_guid
		End If
		temp_string = Nothing
		If dfi.TryGetValueForPropertyAssignment("PHONE_NUMBER", temp_string) Then
			Me.PHONE_NUMBER = temp_string
		End If
		temp_guid = Nothing
		If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESSTYPECODEID", temp_guid) Then
			Me.EMAILADDRESS_EMAILADDRESSTYPECODEID = temp_guid
		End If
		temp_string = Nothing
		If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESS", temp_string) Then
			Me.EMAILADDRESS_EMAILADDRESS = temp_string
		End If
		temp_boolean = Nothing
		If dfi.TryGetValueForPropertyAssignment("SKIP_ADDING_SECURITYGROUPS", temp_boolean) Then
			Me.SKIP_ADDING_SECURITYGROUPS = temp_boolean
		End If
		vo = Nothing
		fv = Nothing
		' Reads the list rows from the field value's Items member by late binding, so the runtime
		' type of the value must expose Items. Each child item becomes one
		' ZIPLOOKUPCOUNTRIES_DATAITEM filled by that class's own SetValues. The rows keep their
		' order, and the new array replaces any earlier contents. For example, three children give
		' an array of three. Empty Items gives an empty array, and Items that is Nothing leaves
		' the field unchanged.
		If dfi.TryGetValue("ZIPLOOKUPCOUNTRIES", fv) Then
			If (fv Is Nothing) Then
			Else
				vo = fv.Value
				If ((vo Is Nothing)  _
							OrElse (vo Is DBNull.Value)) Then
				Else
					vo = vo.Items
					If (vo Is Nothing) Then
					Else
						Dim Items_list As System.Collections.Generic.List(Of ZIPLOOKUPCOUNTRIES_DATAITEM) = New System.Collections.Generic.List(Of ZIPLOOKUPCOUNTRIES_DATAITEM)
						Dim Items_dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
						' For Each casts every element to DataFormItem. An element of any other
						' type raises InvalidCastException and stops the load partway through,
						' leaving the fields before this one already set.
						For Each Items_dfi In CType(vo,System.Collections.IEnumerable)
							Dim Items_item As ZIPLOOKUPCOUNTRIES_DATAITEM = New ZIPLOOKUPCOUNTRIES_DATAITEM
							Items_item.SetValues(Items_dfi)
							Items_list.Add(Items_item)
						Next
						vo = Items_list.ToArray
						Me.ZIPLOOKUPCOUNTRIES = CType(vo,ZIPLOOKUPCOUNTRIES_DATAITEM())
					End If
				End If
			End If
		End If
		temp_boolean = Nothing
		If dfi.TryGetValueForPropertyAssignment("OMITFROMVALIDATION", temp_boolean) Then
			Me.OMITFROMVALIDATION = temp_boolean
		End If
		temp_string = Nothing
		If dfi.TryGetValueForPropertyAssignment("DPC", temp_string) Then
			Me.DPC = temp_string
		End If
		temp_string = Nothing
		If dfi.TryGetValueForPropertyAssignment("CART", temp_string) Then
			Me.CART = temp_string
		End If
		temp_string = Nothing
		If dfi.TryGetValueForPropertyAssignment("LOT", temp_string) Then
			Me.LOT = temp_string
		End If
		temp_guid = Nothing
		If dfi.TryGetValueForPropertyAssignment("COUNTYCODEID", temp_guid) Then
			Me.COUNTYCODEID = temp_guid
		End If
		temp_guid = Nothing
		If dfi.TryGetValueForPropertyAssignment("CONGRESSIONALDISTRICTCODEID", temp_guid) Then
			Me.CONGRESSIONALDISTRICTCODEID = temp_guid
		End If
		' audit_time is used only here, so it is not reset first. Because it is a Nullable(Of
		' Date), it can carry a missing date into the property.
		If dfi.TryGetValueForPropertyAssignment("LASTVALIDATIONATTEMPTDATE", audit_time) Then
			Me.LASTVALIDATIONATTEMPTDATE = audit_time
		End If
		temp_string = Nothing
		If dfi.TryGetValueForPropertyAssignment("VALIDATIONMESSAGE", temp_string) Then
			Me.VALIDATIONMESSAGE = temp_string
		End If
		vo = Nothing
		fv = Nothing
		' CERTIFICATIONDATA follows the same rules as the two counts: text goes through
		' DataListStringValueToInt, and Nothing or DBNull keeps the declared 0.
		If dfi.TryGetValue("CERTIFICATIONDATA", fv) Then
			If (fv Is Nothing) Then
			Else
				vo = fv.Value
				If ((vo Is Nothing)  _
							OrElse (vo Is DBNull.Value)) Then
				Else
					If TypeOf vo Is String Then
						Me.CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CType(vo,String))
					Else
						Me.CERTIFICATIONDATA = CType(vo,System.Nullable(Of Integer))
					End If
				End If
			End If
		End If
		vo = Nothing
		fv = Nothing
		' Builds the VALIDATIONCOUNTRIES array the same way as ZIPLOOKUPCOUNTRIES. Items is read
		' by late binding, each child is loaded through VALIDATIONCOUNTRIES_DATAITEM.SetValues,
		' and Items that is Nothing leaves the field as it was.
		If dfi.TryGetValue("VALIDATIONCOUNTRIES", fv) Then
			If (fv Is Nothing) Then
			Else
				vo = fv.Value
				If ((vo Is Nothing)  _
							OrElse (vo Is DBNull.Value)) Then
				Else
					vo = vo.Items
					If (vo Is Nothing) Then
					Else
						Dim Items_list As System.Collections.Generic.List(Of VALIDATIONCOUNTRIES_DATAITEM) = New System.Collections.Generic.List(Of VALIDATIONCOUNTRIES_DATAITEM)
						Dim Items_dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
						For Each Items_dfi In CType(vo,System.Collections.IEnumerable)
							Dim Items_item As VALIDATIONCOUNTRIES_DATAITEM = New VALIDATIONCOUNTRIES_DATAITEM
							Items_item.SetValues(Items_dfi)
							Items_list.Add(Items_item)
						Next
						vo = Items_list.ToArray
						Me.VALIDATIONCOUNTRIES = CType(vo,VALIDATIONCOUNTRIES_DATAITEM())
					End If
				End If
			End If
		End If
		temp_boolean = Nothing
		If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", temp_boolean) Then
			Me.ISPRIMARY = temp_boolean
		End If
		temp_boolean = Nothing
		If dfi.TryGetValueForPropertyAssignment("SKIP_ADDING_SITES", temp_boolean) Then
			Me.SKIP_ADDING_SITES = temp_boolean
		End If
		' INFOSOURCECODEID is the last field read. A partial item that omits it leaves whatever
		' value the bag already held.
		temp_guid = Nothing
		If dfi.TryGetValueForPropertyAssignment("INFOSOURCECODEID", temp_guid) Then
			Me.INFOSOURCECODEID = temp_guid
		End If
	End Sub
	
	''' <summary>
	''' Each property is handed to SetValueIfNotNull under its own key. Properties with a declared
	''' initial value pass a non-Nothing value even on a fresh bag. For example, a new bag passes
	''' NUMEMPLOYEES 0, NUMSUBSIDIARIES 0 and CERTIFICATIONDATA 0, plus False for each of the five
	''' defaulted flags. Its strings, GUIDs, pictures and date pass Nothing.
	''' </summary>
	Private Function BuildDataFormItemForSave() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		
		Dim dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		dfi = New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		' Each value is boxed into o before the call. A Nullable with no value boxes to Nothing,
		' so an unset GUID, count or flag reaches SetValueIfNotNull as Nothing.
		Dim o As Object = Nothing
		o = Me.NAME
		dfi.SetValueIfNotNull("NAME", o)
		o = Me.WEBADDRESS
		dfi.SetValueIfNotNull("WEBADDRESS", o)
		o = Me.PICTURE
		dfi.SetValueIfNotNull("PICTURE", o)
		o = Me.PICTURETHUMBNAIL
		dfi.SetValueIfNotNull("PICTURETHUMBNAIL", o)
		o = Me.INDUSTRYCODEID
		dfi.SetValueIfNotNull("INDUSTRYCODEID", o)
		o = Me.NUMEMPLOYEES
		dfi.SetValueIfNotNull("NUMEMPLOYEES", o)
		o = Me.NUMSUBSIDIARIES
		dfi.SetValueIfNotNull("NUMSUBSIDIARIES", o)
		o = Me.PARENTCORPID
		dfi.SetValueIfNotNull("PARENTCORPID", o)
		o = Me.ADDRESS_ADDRESSTYPECODEID
		dfi.SetValueIfNotNull("ADDRESS_ADDRESSTYPECODEID", o)
		o = Me.ADDRESS_ADDRESSBLOCK
		dfi.SetValueIfNotNull("ADDRESS_ADDRESSBLOCK", o)
		o = Me.ADDRESS_CITY
		dfi.SetValueIfNotNull("ADDRESS_CITY", o)
		o = Me.ADDRESS_STATEID
		dfi.SetValueIfNotNull("ADDRESS_STATEID", o)
		o = Me.ADDRESS_POSTCODE
		dfi.SetValueIfNotNull("ADDRESS_POSTCODE", o)
		o = Me.ADDRESS_COUNTRYID
		dfi.SetValueIfNotNull("ADDRESS_COUNTRYID", o)
		o = Me.ADDRESS_DONOTMAIL
		dfi.SetValueIfNotNull("ADDRESS_DONOTMAIL", o)
		o = Me.ADDRESS_DONOTMAILREASONCODEID
		dfi.SetValueIfNotNull("ADDRESS_DONOTMAILREASONCODEID", o)
		o = Me.PHONE_PHONETYPECODEID
		dfi.SetValueIfNotNull("PHONE_PHONETYPECODEID", o)
		o = Me.PHONE_NUMBER
		dfi.SetValueIfNotNull("PHONE_NUMBER", o)
		o = Me.EMAILADDRESS_EMAILADDRESSTYPECODEID
		dfi.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESSTYPECODEID", o)
		o = Me.EMAILADDRESS_EMAILADDRESS
		dfi.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESS", o)
		o = Me.SKIP_ADDING_SECURITYGROUPS
		dfi.SetValueIfNotNull("SKIP_ADDING_SECURITYGROUPS", o)
		' ZIPLOOKUPCOUNTRIES and VALIDATIONCOUNTRIES are not written into this item. Their arrays
		' are only filled during loading.
		o = Me.OMITFROMVALIDATION
		dfi.SetValueIfNotNull("OMITFROMVALIDATION", o)
		o = Me.DPC
		dfi.SetValueIfNotNull("DPC", o)
		o = Me.CART
		dfi.SetValueIfNotNull("CART", o)
		o = Me.LOT
		dfi.SetValueIfNotNull("LOT", o)
		o = Me.COUNTYCODEID
		dfi.SetValueIfNotNull("COUNTYCODEID", o)
		o = Me.CONGRESSIONALDISTRICTCODEID
		dfi.SetValueIfNotNull("CONGRESSIONALDISTRICTCODEID", o)
		' LASTVALIDATIONATTEMPTDATE is a Nullable(Of Date). When it holds no value it boxes to
		' Nothing, just like the GUID fields.
		o = Me.LASTVALIDATIONATTEMPTDATE
		dfi.SetValueIfNotNull("LASTVALIDATIONATTEMPTDATE", o)
		o = Me.VALIDATIONMESSAGE
		dfi.SetValueIfNotNull("VALIDATIONMESSAGE", o)
		o = Me.CERTIFICATIONDATA
		dfi.SetValueIfNotNull("CERTIFICATIONDATA", o)
		o = Me.ISPRIMARY
		dfi.SetValueIfNotNull("ISPRIMARY", o)
		o = Me.SKIP_ADDING_SITES
		dfi.SetValueIfNotNull("SKIP_ADDING_SITES", o)
		o = Me.INFOSOURCECODEID
		dfi.SetValueIfNotNull("INFOSOURCECODEID", o)
		Return dfi
	End Function
	
	''' <summary>
	''' Sends the base-class load entry into SetValues, so loading through the base type behaves the
	''' same as loading through the constructors.
	''' </summary>
	Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		Me.SetValues(dataFormItem)
	End Sub
	
	''' <summary>
	''' One row of the ZIP lookup country list, holding a country ID and a country name. The outer
	''' SetValues fills each row from one child item of the ZIPLOOKUPCOUNTRIES field.
	''' </summary>
	Public NotInheritable Class ZIPLOOKUPCOUNTRIES_DATAITEM
	'''<summary>
	''' Country
	'''</summary>
	Public Property [COUNTRYID]() As System.Nullable(Of System.Guid)
	'''<summary>
	''' Country
	'''</summary>
	Public Property [COUNTRYNAME]() As String
	''' <summary>
	''' A Nothing item is ignored. A missing key leaves its property as it was, and on a new row
	''' that means Nothing, because neither property has an initial value.
	''' </summary>
	Friend Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		If (dfi Is Nothing) Then
			Return
		End If
		'object used to hold temp values
		Dim vo As Object = Nothing
		'field value used to set values
		Dim fv As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
		'temp value for setting guid type properties
		Dim temp_guid As Global.System.Guid
		'temp string value for setting string data
		Dim temp_string As String
		temp_string = Nothing
		temp_guid = Nothing
		' The GUID temp starts as Guid.Empty and is stored only when the lookup succeeds.
		If dfi.TryGetValueForPropertyAssignment("COUNTRYID", temp_guid) Then
			Me.COUNTRYID = temp_guid
		End If
		temp_string = Nothing
		If dfi.TryGetValueForPropertyAssignment("COUNTRYNAME", temp_string) Then
			Me.COUNTRYNAME = temp_string
		End If
	End Sub
	
	''' <summary>
	''' Builds a child item with this row's two fields, handing each one to SetValueIfNotNull. A row
	''' that was never loaded passes Nothing for both fields.
	''' </summary>
	Friend Function BuildDataFormItemForSave() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
	
		Dim dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		dfi = New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Dim o As Object = Nothing
		o = Me.COUNTRYID
		dfi.SetValueIfNotNull("COUNTRYID", o)
		o = Me.COUNTRYNAME
		dfi.SetValueIfNotNull("COUNTRYNAME", o)
	
		Return dfi
	End Function
	End Class
	
	''' <summary>
	''' One row of the validation country list, holding a country ID and a BROWSABLE flag. BROWSABLE
	''' has no initializer, unlike the outer class's flags, so it stays Nothing until a value is
	''' loaded.
	''' </summary>
	Public NotInheritable Class VALIDATIONCOUNTRIES_DATAITEM
	'''<summary>
	''' Country
	'''</summary>
	Public Property [COUNTRYID]() As System.Nullable(Of System.Guid)
	'''<summary>
	''' Browsable
	'''</summary>
	Public Property [BROWSABLE]() As System.Nullable(Of Boolean)
	''' <summary>
	''' Uses the same rules as the other row class: a Nothing item is ignored, and each key found is
	''' copied onto its property.
	''' </summary>
	Friend Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		If (dfi Is Nothing) Then
			Return
		End If
		'object used to hold temp values
		Dim vo As Object = Nothing
		'field value used to set values
		Dim fv As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
		'temp value for setting guid type properties
		Dim temp_guid As Global.System.Guid
		'temp boolean value for setting boolean data
		Dim temp_boolean As Boolean
		temp_guid = Nothing
		If dfi.TryGetValueForPropertyAssignment("COUNTRYID", temp_guid) Then
			Me.COUNTRYID = temp_guid
		End If
		' A successful lookup stores True or False. A missing key leaves BROWSABLE at Nothing on a
		' new row, so an unloaded flag can be told apart from an explicit False.
		temp_boolean = Nothing
		If dfi.TryGetValueForPropertyAssignment("BROWSABLE", temp_boolean) Then
			Me.BROWSABLE = temp_boolean
		End If
	End Sub
	
	''' <summary>
	''' Builds the row's item from COUNTRYID and BROWSABLE. An unset BROWSABLE boxes to Nothing when
	''' it is passed to SetValueIfNotNull.
	''' </summary>
	Friend Function BuildDataFormItemForSave() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
	
		Dim dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		dfi = New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Dim o As Object = Nothing
		o = Me.COUNTRYID
		dfi.SetValueIfNotNull("COUNTRYID", o)
		o = Me.BROWSABLE
		dfi.SetValueIfNotNull("BROWSABLE", o)
	
		Return dfi
	End Function
	End Class
	
End Class
End Namespace
