' Holds the input values of a correspondence-process add form as typed properties and converts
' them to and from a DataFormItem of named field values. Loading goes through SetValues, which the
' DataFormItem-based constructors and the SetValuesFromDataFormItem override call; it looks up
' each field by its key and assigns it only when the lookup succeeds, so absent keys leave the
' property initializer defaults in place. Saving goes through ToDataFormItem, which builds a new
' DataFormItem from the current property values one key at a time. The nested DATALISTIDS_DATAITEM
' class applies the same load and save pattern to each row of the DATALISTIDS list.
Imports Eltelix.DorveTec.WebAPI

#Region "Using statements"

Imports System
Imports System.CodeDom.Compiler
Imports System.Collections.Generic

#End Region

Namespace AddForms.CorrespondenceProcess

''' <summary>
''' Sealed data class derived from AddFormData; its whole state is the public properties plus the
''' DATALISTIDS field, and no shared state appears, so each instance is independent of the others.
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class CorrespondenceProcessAddForm2Data

	Inherits Eltelix.DorveTec.WebAPI.AddFormData

#Region "Constructors"

	''' <summary>
	''' Leaves each property at its declared initializer: strings, byte arrays and nullable Guids
	''' are Nothing, most flags are False, UPDATECONSTITUENTRECORD is True and both code enums start
	''' at Use_OrganizationS_Name.
	''' </summary>
	Public Sub New()
		MyBase.New()
	End Sub

	Friend Sub New(reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
		' AndAlso short-circuits, so reply.DataFormItem is never read when reply is Nothing, and
		' with either one missing the object keeps the same defaults as the parameterless
		' constructor.
		If (reply IsNot Nothing) AndAlso (reply.DataFormItem IsNot Nothing) Then
			Me.SetValues(reply.DataFormItem)
		End If
	End Sub

	Public Sub New(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		' SetValues returns at once on Nothing, so New(CType(Nothing, DataFormItem)) also yields
		' an instance holding only defaults.
		Me.SetValues(dfi)
	End Sub

	Public Sub New(dataFormItemXml As String)
		' Hands the raw XML to the base class's string overload of SetValuesFromDataFormItem
		' rather than calling SetValues directly, so parsing the text is the base class's job.
		MyBase.SetValuesFromDataFormItem(dataFormItemXml)
	End Sub

#End Region

#Region "Public Properties"

	Public Property NAME() As String
	
	Public Property DESCRIPTION() As String
	
	''' <summary>
	''' Nothing means no registry was chosen; on save a Nullable without a value boxes to Nothing.
	''' </summary>
	Public Property IDSETREGISTERID() As Nullable(Of System.Guid)
	
	''' <summary>
	''' Raw file contents; on load the value may arrive either as a string, which is converted, or
	''' as a Byte array, which is cast.
	''' </summary>
	Public Property LETTERFILE() As Byte()
	
	Public Property LETTERFILENAME() As String
	
	Public Property LABELFILE() As Byte()
	
	Public Property LABELFILENAME() As String
	
	Public Property QUERYVIEWID() As Nullable(Of System.Guid)
	
	''' <summary>
	''' Starts as True, so it stays True after loading unless the source item carries an explicit
	''' UPDATECONSTITUENTRECORD value.
	''' </summary>
	Public Property UPDATECONSTITUENTRECORD() As Nullable(Of Boolean) = True
	
	Public Property CORRESPONDENCECODEID() As Nullable(Of System.Guid)
	
	Public Property COMMENTS() As String
	
	Public Property CREATEOUTPUTIDSET() As Nullable(Of Boolean) = False
	
	Public Property OUTPUTIDSETNAME() As String
	
	Public Property OVERWRITEOUTPUTIDSET() As Nullable(Of Boolean) = False
	
	Public Property CONSTITUENTRECORDTYPEID() As Nullable(Of System.Guid)
	
	Public Property CONSTITUENTID() As Nullable(Of System.Guid)
	
	''' <summary>
	''' A public field rather than a property; SetValues fills it with one DATALISTIDS_DATAITEM per
	''' list row and leaves it Nothing when the key is missing or its value is null.
	''' </summary>
	Public DATALISTIDS As DATALISTIDS_DATAITEM()
	
	Public Property EXCLUDEMAIL() As Nullable(Of Boolean) = False
	
	Public Property EXCLUDEPHONE() As Nullable(Of Boolean) = False
	
	Public Property EXCLUDEEMAIL() As Nullable(Of Boolean) = False
	
	Public Property HASNAMEFORMATS() As Nullable(Of Boolean) = False
	
	Public Property ADDRESSEEFORMATID() As Nullable(Of System.Guid)
	
	Public Property ALTADDRESSEEFORMATID() As Nullable(Of System.Guid)
	
	Public Property ADDRESSEEFUNCTIONID() As Nullable(Of System.Guid)
	
	Public Property SALUTATIONFORMATID() As Nullable(Of System.Guid)
	
	Public Property ALTSALUTATIONFORMATID() As Nullable(Of System.Guid)
	
	Public Property SALUTATIONFUNCTIONID() As Nullable(Of System.Guid)
	
	Public Property CONTACTADDRESSEEFORMATID() As Nullable(Of System.Guid)
	
	Public Property ALTCONTACTADDRESSEEFORMATID() As Nullable(Of System.Guid)
	
	Public Property CONTACTADDRESSEEFUNCTIONID() As Nullable(Of System.Guid)
	
	''' <summary>
	''' A non-nullable enum whose initializer is its first member, value 0, so it always holds a
	''' value to write on save.
	''' </summary>
	Public Property ORGSALUTATIONCODE() As ORGSALUTATIONCODEVALUES = ORGSALUTATIONCODEVALUES.Use_OrganizationS_Name
	
	Public Property CONTACTSALUTATIONFORMATID() As Nullable(Of System.Guid)
	
	Public Property ALTCONTACTSALUTATIONFORMATID() As Nullable(Of System.Guid)
	
	Public Property CONTACTSALUTATIONFUNCTIONID() As Nullable(Of System.Guid)
	
	''' <summary>
	''' Same shape as ORGSALUTATIONCODE: non-nullable, starting at member value 0.
	''' </summary>
	Public Property CONTACTSALUTATIONOPTIONCODE() As CONTACTSALUTATIONOPTIONCODEVALUES = CONTACTSALUTATIONOPTIONCODEVALUES.Use_OrganizationS_Name
	
	Public Property CUSTOMNAME() As String
	
	Public Property USEADDRESSEEFORMAT() As Nullable(Of Boolean) = False
	
	Public Property USEADDRESSEESYSTEMFUNCTION() As Nullable(Of Boolean) = False
	
	Public Property USESALUTATIONFORMAT() As Nullable(Of Boolean) = False
	
	Public Property USESALUTATIONSYSTEMFUNCTION() As Nullable(Of Boolean) = False
	
	Public Property USECONTACTADDRESSEEFORMAT() As Nullable(Of Boolean) = False
	
	Public Property USECONTACTADDRESSEESYSTEMFUNCTION() As Nullable(Of Boolean) = False
	
	Public Property USECONTACTSALUTATIONFORMAT() As Nullable(Of Boolean) = False
	
	Public Property USECONTACTSALUTATIONSYSTEMFUNCTION() As Nullable(Of Boolean) = False
	
#End Region

#Region "Inherited Public Properties"

	Public Overrides ReadOnly Property DataFormInstanceID() As Guid
		Get
			' The identifier comes from CorrespondenceProcessAddForm2.SpecId, so this data object
			' is tied to that form class rather than carrying an identifier of its own.
			Return CorrespondenceProcessAddForm2.SpecId
		End Get
	End Property

#End Region

#Region "Inherited Public Methods"

	Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		' Each call builds a brand-new DataFormItem from the properties as they stand at that
		' moment.
		Return BuildDataFormItemForSave()
	End Function

#End Region

#Region "TypeUsageCodeValues enumeration"

	''' <summary>
	''' Members take the implicit values 0 and 1, and SetValues maps a stored byte onto them by
	''' position, so reordering or inserting members changes what existing stored codes mean.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public Enum CONTACTSALUTATIONOPTIONCODEVALUES 
		Use_OrganizationS_Name
		Use_Other_Name
	End Enum
#End Region

#Region "TypeUsageCodeValues enumeration"

	''' <summary>
	''' Implicit values are 0, 1 and 2; a stored byte 1, for example, loads as
	''' Use_OrganizationS_Contact.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public Enum ORGSALUTATIONCODEVALUES 
		Use_OrganizationS_Name
		Use_OrganizationS_Contact
		Use_Other_Name
	End Enum
#End Region

#Region "Inherited Protected Methods"

    ''' <summary>
    ''' Reads the fields one after another, each independent of the rest; a property is written only
    ''' when its lookup succeeds, so calling this on an instance that already holds data merges, and
    ''' keys the item lacks keep their earlier values.
    ''' </summary>
    Friend Overloads Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		If dfi Is Nothing Then Exit Sub

		'# Declaration of local variables that we'll reuse as we pull out individual values from the dataformitem.
		Dim objTempValue As Object = Nothing
		' Holds the raw field entry for the byte-array and list fields, which need type checks
		' before their values can be assigned.
		Dim dffvTempValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
		Dim guidTempValue As Guid
		Dim strTempValue As String
		Dim boolTempValue As Boolean
		Dim byteTempValue As Byte
		Dim dt As Date?

		'# Single-instance, DATALIST_SELECT, [datalist select definition], NAME = NAME, String, TABLE2_.NAME
		strTempValue = Nothing
		' The temp value is reset just before each lookup, so a string read for one field cannot
		' carry over into the next.
		If dfi.TryGetValueForPropertyAssignment("NAME", strTempValue) Then
			Me.NAME = strTempValue
		End If

		'# Single-instance, DATALIST_SELECT, [datalist select definition], DESCRIPTION = DESCRIPTION, String, TABLE2_.DESCRIPTION
		strTempValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", strTempValue) Then
			Me.DESCRIPTION = strTempValue
		End If

		'# Single-instance, DATAFORM_INPUT_FIELD, IDSETREGISTERID, Nullable(Of Guid), 
		guidTempValue = Guid.Empty
		' Guid is a structure, so the Nullable property gains a value here only when the lookup
		' succeeds; on failure it keeps whatever it held before.
		If dfi.TryGetValueForPropertyAssignment("IDSETREGISTERID", guidTempValue) Then
			Me.IDSETREGISTERID = guidTempValue
		End If

		'# Single-instance, DATAFORM_INPUT_FIELD, LETTERFILE, Byte[], 
		objTempValue = Nothing
		dffvTempValue = Nothing
		' Byte arrays bypass TryGetValueForPropertyAssignment and read the raw field entry,
		' because the stored value can be either a string or a byte array.
		If dfi.TryGetValue("LETTERFILE", dffvTempValue) Then
			If dffvTempValue IsNot Nothing Then
				objTempValue = dffvTempValue.Value
				' Both Nothing and DBNull leave LETTERFILE unchanged rather than clearing it.
				If (objTempValue IsNot Nothing) AndAlso (objTempValue IsNot System.DBNull.Value) Then
					' Strings go through DataListUtility.DataListStringValueToByteArray; anything
					' else is cast with CType, which throws InvalidCastException when the value is
					' neither a String nor a Byte array.
					If TypeOf objTempValue Is String Then
						Me.LETTERFILE = DataListUtility.DataListStringValueToByteArray(objTempValue)
					Else
						Me.LETTERFILE = CType(objTempValue, Byte())
					End If
				End If
			End If
		End If

		'# Single-instance, DATAFORM_INPUT_FIELD, LETTERFILENAME, String, 
		strTempValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("LETTERFILENAME", strTempValue) Then
			Me.LETTERFILENAME = strTempValue
		End If

		'# Single-instance, DATAFORM_INPUT_FIELD, LABELFILE, Byte[], 
		objTempValue = Nothing
		dffvTempValue = Nothing
		' Same two-way handling as LETTERFILE: string values are converted, other values cast, and
		' Nothing or DBNull skipped.
		If dfi.TryGetValue("LABELFILE", dffvTempValue) Then
			If dffvTempValue IsNot Nothing Then
				objTempValue = dffvTempValue.Value
				If (objTempValue IsNot Nothing) AndAlso (objTempValue IsNot System.DBNull.Value) Then
					If TypeOf objTempValue Is String Then
						Me.LABELFILE = DataListUtility.DataListStringValueToByteArray(objTempValue)
					Else
						Me.LABELFILE = CType(objTempValue, Byte())
					End If
				End If
			End If
		End If

		'# Single-instance, DATAFORM_INPUT_FIELD, LABELFILENAME, String, 
		strTempValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("LABELFILENAME", strTempValue) Then
			Me.LABELFILENAME = strTempValue
		End If

		'# Single-instance, DATAFORM_INPUT_FIELD, QUERYVIEWID, Nullable(Of Guid), 
		guidTempValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("QUERYVIEWID", guidTempValue) Then
			Me.QUERYVIEWID = guidTempValue
		End If

		'# Single-instance, DATAFORM_INPUT_FIELD, UPDATECONSTITUENTRECORD, Nullable(Of Boolean), True
		boolTempValue = False
		' The temp value starts as False, but the property changes only on a successful lookup, so
		' an item without this key leaves the True default.
		If dfi.TryGetValueForPropertyAssignment("UPDATECONSTITUENTRECORD", boolTempValue) Then
			Me.UPDATECONSTITUENTRECORD = boolTempValue
		End If

		'# Single-instance, DATAFORM_INPUT_FIELD, CORRESPONDENCECODEID, Nullable(Of Guid), 
		guidTempValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("CORRESPONDENCECODEID", guidTempValue) Then
			Me.CORRESPONDENCECODEID = guidTempValue
		End If

		'# Single-instance, DATAFORM_INPUT_FIELD, COMMENTS, String, 
		strTempValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("COMMENTS", strTempValue) Then
			Me.COMMENTS = strTempValue
		End If

		'# Single-instance, DATAFORM_INPUT_FIELD, CREATEOUTPUTIDSET, Nullable(Of Boolean), False
		boolTempValue = False
		If dfi.TryGetValueForPropertyAssignment("CREATEOUTPUTIDSET", boolTempValue) Then
			Me.CREATEOUTPUTIDSET = boolTempValue
		End If

		'# Single-instance, DATAFORM_INPUT_FIELD, OUTPUTIDSETNAME, String, 
		strTempValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("OUTPUTIDSETNAME", strTempValue) Then
			Me.OUTPUTIDSETNAME = strTempValue
		End If

		'# Single-instance, DATAFORM_INPUT_FIELD, OVERWRITEOUTPUTIDSET, Nullable(Of Boolean), False
		boolTempValue = False
		If dfi.TryGetValueForPropertyAssignment("OVERWRITEOUTPUTIDSET", boolTempValue) Then
			Me.OVERWRITEOUTPUTIDSET = boolTempValue
		End If

		'# Single-instance, DATAFORM_INPUT_FIELD, CONSTITUENTRECORDTYPEID, Nullable(Of Guid), 
		guidTempValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("CONSTITUENTRECORDTYPEID", guidTempValue) Then
			Me.CONSTITUENTRECORDTYPEID = guidTempValue
		End If

		'# Single-instance, DATAFORM_INPUT_FIELD, CONSTITUENTID, Nullable(Of Guid), 
		guidTempValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", guidTempValue) Then
			Me.CONSTITUENTID = guidTempValue
		End If

		'# List-instance, DATAFORM_INPUT_LIST_ENTRY, Items, DATALISTIDS, DATALISTIDS(), 
		objTempValue = Nothing
		dffvTempValue = Nothing
		' The list arrives as one field whose value exposes an Items collection of per-row
		' DataFormItems.
		If dfi.TryGetValue("DATALISTIDS", dffvTempValue) Then
			If dffvTempValue IsNot Nothing Then
				objTempValue = dffvTempValue.Value
				If (objTempValue IsNot Nothing) AndAlso (objTempValue IsNot System.DBNull.Value) Then
					' Items is accessed late-bound on an Object, so this compiles only with Option
					' Strict Off and fails at run time if the value has no Items member.
					objTempValue = objTempValue.Items
					If objTempValue IsNot Nothing Then
						' An empty Items collection yields a zero-length array rather than
						' Nothing, so a missing list and an empty list stay distinguishable.
						Dim listValues As New System.Collections.Generic.List(Of DATALISTIDS_DATAITEM)
						Dim dfiValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
						' The For Each converts each element to DataFormItem, so an element of any
						' other type throws InvalidCastException.
						For Each dfiValue In CType(objTempValue, System.Collections.IEnumerable)
							Dim listValue As New DATALISTIDS_DATAITEM
							' Each row is loaded by the nested class's own SetValues, which reads
							' its QUERYID and DATALISTID keys.
							listValue.SetValues(dfiValue)
							listValues.Add(listValue)
						Next
						' The new array replaces any earlier DATALISTIDS as a whole; rows from a
						' previous load are not merged.
						objTempValue = listValues.ToArray()
						Me.DATALISTIDS = CType(objTempValue, DATALISTIDS_DATAITEM())
					End If
				End If
			End If
		End If

		'# Single-instance, DATAFORM_INPUT_FIELD, EXCLUDEMAIL, Nullable(Of Boolean), False
		boolTempValue = False
		If dfi.TryGetValueForPropertyAssignment("EXCLUDEMAIL", boolTempValue) Then
			Me.EXCLUDEMAIL = boolTempValue
		End If

		'# Single-instance, DATAFORM_INPUT_FIELD, EXCLUDEPHONE, Nullable(Of Boolean), False
		boolTempValue = False
		If dfi.TryGetValueForPropertyAssignment("EXCLUDEPHONE", boolTempValue) Then
			Me.EXCLUDEPHONE = boolTempValue
		End If

		'# Single-instance, DATAFORM_INPUT_FIELD, EXCLUDEEMAIL, Nullable(Of Boolean), False
		boolTempValue = False
		If dfi.TryGetValueForPropertyAssignment("EXCLUDEEMAIL", boolTempValue) Then
			Me.EXCLUDEEMAIL = boolTempValue
		End If

		'# Single-instance, DATAFORM_INPUT_FIELD, HASNAMEFORMATS, Nullable(Of Boolean), False
		boolTempValue = False
		If dfi.TryGetValueForPropertyAssignment("HASNAMEFORMATS", boolTempValue) Then
			Me.HASNAMEFORMATS = boolTempValue
		End If

		'# Single-instance, DATAFORM_INPUT_FIELD, ADDRESSEEFORMATID, Nullable(Of Guid), 
		guidTempValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("ADDRESSEEFORMATID", guidTempValue) Then
			Me.ADDRESSEEFORMATID = guidTempValue
		End If

		'# Single-instance, DATAFORM_INPUT_FIELD, ALTADDRESSEEFORMATID, Nullable(Of Guid), 
		guidTempValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("ALTADDRESSEEFORMATID", guidTempValue) Then
			Me.ALTADDRESSEEFORMATID = guidTempValue
		End If

		'# Single-instance, DATAFORM_INPUT_FIELD, ADDRESSEEFUNCTIONID, Nullable(Of Guid), 
		guidTempValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("ADDRESSEEFUNCTIONID", guidTempValue) Then
			Me.ADDRESSEEFUNCTIONID = guidTempValue
		End If

		'# Single-instance, DATAFORM_INPUT_FIELD, SALUTATIONFORMATID, Nullable(Of Guid), 
		guidTempValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("SALUTATIONFORMATID", guidTempValue) Then
			Me.SALUTATIONFORMATID = guidTempValue
		End If

		'# Single-instance, DATAFORM_INPUT_FIELD, ALTSALUTATIONFORMATID, Nullable(Of Guid), 
		guidTempValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("ALTSALUTATIONFORMATID", guidTempValue) Then
			Me.ALTSALUTATIONFORMATID = guidTempValue
		End If

		'# Single-instance, DATAFORM_INPUT_FIELD, SALUTATIONFUNCTIONID, Nullable(Of Guid), 
		guidTempValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("SALUTATIONFUNCTIONID", guidTempValue) Then
			Me.SALUTATIONFUNCTIONID = guidTempValue
		End If

		'# Single-instance, DATAFORM_INPUT_FIELD, CONTACTADDRESSEEFORMATID, Nullable(Of Guid), 
		guidTempValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("CONTACTADDRESSEEFORMATID", guidTempValue) Then
			Me.CONTACTADDRESSEEFORMATID = guidTempValue
		End If

		'# Single-instance, DATAFORM_INPUT_FIELD, ALTCONTACTADDRESSEEFORMATID, Nullable(Of Guid), 
		guidTempValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("ALTCONTACTADDRESSEEFORMATID", guidTempValue) Then
			Me.ALTCONTACTADDRESSEEFORMATID = guidTempValue
		End If

		'# Single-instance, DATAFORM_INPUT_FIELD, CONTACTADDRESSEEFUNCTIONID, Nullable(Of Guid), 
		guidTempValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("CONTACTADDRESSEEFUNCTIONID", guidTempValue) Then
			Me.CONTACTADDRESSEEFUNCTIONID = guidTempValue
		End If

		'# Single-instance, DATAFORM_INPUT_FIELD, ORGSALUTATIONCODE, ORGSALUTATIONCODEVALUES, Use_OrganizationS_Name
		byteTempValue = 0
		' The code is read as a byte and cast with CType, which does not check the range: byte 2
		' becomes Use_Other_Name, while byte 7 is stored as an enum value with no named member.
		If dfi.TryGetValueForPropertyAssignment("ORGSALUTATIONCODE", byteTempValue) Then
			Me.ORGSALUTATIONCODE = CType(byteTempValue, ORGSALUTATIONCODEVALUES)
		End If

		'# Single-instance, DATAFORM_INPUT_FIELD, CONTACTSALUTATIONFORMATID, Nullable(Of Guid), 
		guidTempValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("CONTACTSALUTATIONFORMATID", guidTempValue) Then
			Me.CONTACTSALUTATIONFORMATID = guidTempValue
		End If

		'# Single-instance, DATAFORM_INPUT_FIELD, ALTCONTACTSALUTATIONFORMATID, Nullable(Of Guid), 
		guidTempValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("ALTCONTACTSALUTATIONFORMATID", guidTempValue) Then
			Me.ALTCONTACTSALUTATIONFORMATID = guidTempValue
		End If

		'# Single-instance, DATAFORM_INPUT_FIELD, CONTACTSALUTATIONFUNCTIONID, Nullable(Of Guid), 
		guidTempValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("CONTACTSALUTATIONFUNCTIONID", guidTempValue) Then
			Me.CONTACTSALUTATIONFUNCTIONID = guidTempValue
		End If

		'# Single-instance, DATAFORM_INPUT_FIELD, CONTACTSALUTATIONOPTIONCODE, CONTACTSALUTATIONOPTIONCODEVALUES, Use_OrganizationS_Name
		byteTempValue = 0
		' For this two-member enum, byte 1 becomes Use_Other_Name, and byte 2 is kept as an
		' unnamed value because CType does not validate it.
		If dfi.TryGetValueForPropertyAssignment("CONTACTSALUTATIONOPTIONCODE", byteTempValue) Then
			Me.CONTACTSALUTATIONOPTIONCODE = CType(byteTempValue, CONTACTSALUTATIONOPTIONCODEVALUES)
		End If

		'# Single-instance, DATAFORM_INPUT_FIELD, CUSTOMNAME, String, 
		strTempValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("CUSTOMNAME", strTempValue) Then
			Me.CUSTOMNAME = strTempValue
		End If

		'# Single-instance, DATAFORM_INPUT_FIELD, USEADDRESSEEFORMAT, Nullable(Of Boolean), False
		boolTempValue = False
		If dfi.TryGetValueForPropertyAssignment("USEADDRESSEEFORMAT", boolTempValue) Then
			Me.USEADDRESSEEFORMAT = boolTempValue
		End If

		'# Single-instance, DATAFORM_INPUT_FIELD, USEADDRESSEESYSTEMFUNCTION, Nullable(Of Boolean), False
		boolTempValue = False
		If dfi.TryGetValueForPropertyAssignment("USEADDRESSEESYSTEMFUNCTION", boolTempValue) Then
			Me.USEADDRESSEESYSTEMFUNCTION = boolTempValue
		End If

		'# Single-instance, DATAFORM_INPUT_FIELD, USESALUTATIONFORMAT, Nullable(Of Boolean), False
		boolTempValue = False
		If dfi.TryGetValueForPropertyAssignment("USESALUTATIONFORMAT", boolTempValue) Then
			Me.USESALUTATIONFORMAT = boolTempValue
		End If

		'# Single-instance, DATAFORM_INPUT_FIELD, USESALUTATIONSYSTEMFUNCTION, Nullable(Of Boolean), False
		boolTempValue = False
		If dfi.TryGetValueForPropertyAssignment("USESALUTATIONSYSTEMFUNCTION", boolTempValue) Then
			Me.USESALUTATIONSYSTEMFUNCTION = boolTempValue
		End If

		'# Single-instance, DATAFORM_INPUT_FIELD, USECONTACTADDRESSEEFORMAT, Nullable(Of Boolean), False
		boolTempValue = False
		If dfi.TryGetValueForPropertyAssignment("USECONTACTADDRESSEEFORMAT", boolTempValue) Then
			Me.USECONTACTADDRESSEEFORMAT = boolTempValue
		End If

		'# Single-instance, DATAFORM_INPUT_FIELD, USECONTACTADDRESSEESYSTEMFUNCTION, Nullable(Of Boolean), False
		boolTempValue = False
		If dfi.TryGetValueForPropertyAssignment("USECONTACTADDRESSEESYSTEMFUNCTION", boolTempValue) Then
			Me.USECONTACTADDRESSEESYSTEMFUNCTION = boolTempValue
		End If

		'# Single-instance, DATAFORM_INPUT_FIELD, USECONTACTSALUTATIONFORMAT, Nullable(Of Boolean), False
		boolTempValue = False
		If dfi.TryGetValueForPropertyAssignment("USECONTACTSALUTATIONFORMAT", boolTempValue) Then
			Me.USECONTACTSALUTATIONFORMAT = boolTempValue
		End If

		'# Single-instance, DATAFORM_INPUT_FIELD, USECONTACTSALUTATIONSYSTEMFUNCTION, Nullable(Of Boolean), False
		boolTempValue = False
		If dfi.TryGetValueForPropertyAssignment("USECONTACTSALUTATIONSYSTEMFUNCTION", boolTempValue) Then
			Me.USECONTACTSALUTATIONSYSTEMFUNCTION = boolTempValue
		End If

	End Sub

	''' <summary>
	''' Boxes each property in turn into objTempValue; a Nullable without a value boxes to Nothing
	''' rather than to an empty structure, which is what lets SetValueIfNotNull see unset Guids and
	''' flags as null.
	''' </summary>
	Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

		Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Dim objTempValue As Object = Nothing

		objTempValue = Me.NAME
		dfi.SetValueIfNotNull("NAME", objTempValue)

		objTempValue = Me.DESCRIPTION
		dfi.SetValueIfNotNull("DESCRIPTION", objTempValue)

		objTempValue = Me.IDSETREGISTERID
		dfi.SetValueIfNotNull("IDSETREGISTERID", objTempValue)

		objTempValue = Me.LETTERFILE
		dfi.SetValueIfNotNull("LETTERFILE", objTempValue)

		objTempValue = Me.LETTERFILENAME
		dfi.SetValueIfNotNull("LETTERFILENAME", objTempValue)

		objTempValue = Me.LABELFILE
		dfi.SetValueIfNotNull("LABELFILE", objTempValue)

		objTempValue = Me.LABELFILENAME
		dfi.SetValueIfNotNull("LABELFILENAME", objTempValue)

		objTempValue = Me.QUERYVIEWID
		dfi.SetValueIfNotNull("QUERYVIEWID", objTempValue)

		objTempValue = Me.UPDATECONSTITUENTRECORD
		' A fresh instance has this at True, so it is written here unless a caller has set it to
		' Nothing.
		dfi.SetValueIfNotNull("UPDATECONSTITUENTRECORD", objTempValue)

		objTempValue = Me.CORRESPONDENCECODEID
		dfi.SetValueIfNotNull("CORRESPONDENCECODEID", objTempValue)

		objTempValue = Me.COMMENTS
		dfi.SetValueIfNotNull("COMMENTS", objTempValue)

		objTempValue = Me.CREATEOUTPUTIDSET
		dfi.SetValueIfNotNull("CREATEOUTPUTIDSET", objTempValue)

		objTempValue = Me.OUTPUTIDSETNAME
		dfi.SetValueIfNotNull("OUTPUTIDSETNAME", objTempValue)

		objTempValue = Me.OVERWRITEOUTPUTIDSET
		dfi.SetValueIfNotNull("OVERWRITEOUTPUTIDSET", objTempValue)

		objTempValue = Me.EXCLUDEMAIL
		dfi.SetValueIfNotNull("EXCLUDEMAIL", objTempValue)

		objTempValue = Me.EXCLUDEPHONE
		dfi.SetValueIfNotNull("EXCLUDEPHONE", objTempValue)

		objTempValue = Me.EXCLUDEEMAIL
		dfi.SetValueIfNotNull("EXCLUDEEMAIL", objTempValue)

		objTempValue = Me.HASNAMEFORMATS
		dfi.SetValueIfNotNull("HASNAMEFORMATS", objTempValue)

		objTempValue = Me.ADDRESSEEFORMATID
		dfi.SetValueIfNotNull("ADDRESSEEFORMATID", objTempValue)

		objTempValue = Me.ALTADDRESSEEFORMATID
		dfi.SetValueIfNotNull("ALTADDRESSEEFORMATID", objTempValue)

		objTempValue = Me.ADDRESSEEFUNCTIONID
		dfi.SetValueIfNotNull("ADDRESSEEFUNCTIONID", objTempValue)

		objTempValue = Me.SALUTATIONFORMATID
		dfi.SetValueIfNotNull("SALUTATIONFORMATID", objTempValue)

		objTempValue = Me.ALTSALUTATIONFORMATID
		dfi.SetValueIfNotNull("ALTSALUTATIONFORMATID", objTempValue)

		objTempValue = Me.SALUTATIONFUNCTIONID
		dfi.SetValueIfNotNull("SALUTATIONFUNCTIONID", objTempValue)

		objTempValue = Me.CONTACTADDRESSEEFORMATID
		dfi.SetValueIfNotNull("CONTACTADDRESSEEFORMATID", objTempValue)

		objTempValue = Me.ALTCONTACTADDRESSEEFORMATID
		dfi.SetValueIfNotNull("ALTCONTACTADDRESSEEFORMATID", objTempValue)

		objTempValue = Me.CONTACTADDRESSEEFUNCTIONID
		dfi.SetValueIfNotNull("CONTACTADDRESSEEFUNCTIONID", objTempValue)

		' Enum properties are not nullable, so the boxed value is never Nothing; it is boxed as
		' the enum type, not as the byte SetValues reads.
		objTempValue = Me.ORGSALUTATIONCODE
		dfi.SetValueIfNotNull("ORGSALUTATIONCODE", objTempValue)

		objTempValue = Me.CONTACTSALUTATIONFORMATID
		dfi.SetValueIfNotNull("CONTACTSALUTATIONFORMATID", objTempValue)

		objTempValue = Me.ALTCONTACTSALUTATIONFORMATID
		dfi.SetValueIfNotNull("ALTCONTACTSALUTATIONFORMATID", objTempValue)

		objTempValue = Me.CONTACTSALUTATIONFUNCTIONID
		dfi.SetValueIfNotNull("CONTACTSALUTATIONFUNCTIONID", objTempValue)

		objTempValue = Me.CONTACTSALUTATIONOPTIONCODE
		' Boxed as CONTACTSALUTATIONOPTIONCODEVALUES, so it is likewise never Nothing.
		dfi.SetValueIfNotNull("CONTACTSALUTATIONOPTIONCODE", objTempValue)

		objTempValue = Me.CUSTOMNAME
		dfi.SetValueIfNotNull("CUSTOMNAME", objTempValue)

		objTempValue = Me.USEADDRESSEEFORMAT
		dfi.SetValueIfNotNull("USEADDRESSEEFORMAT", objTempValue)

		objTempValue = Me.USEADDRESSEESYSTEMFUNCTION
		dfi.SetValueIfNotNull("USEADDRESSEESYSTEMFUNCTION", objTempValue)

		objTempValue = Me.USESALUTATIONFORMAT
		dfi.SetValueIfNotNull("USESALUTATIONFORMAT", objTempValue)

		objTempValue = Me.USESALUTATIONSYSTEMFUNCTION
		dfi.SetValueIfNotNull("USESALUTATIONSYSTEMFUNCTION", objTempValue)

		objTempValue = Me.USECONTACTADDRESSEEFORMAT
		dfi.SetValueIfNotNull("USECONTACTADDRESSEEFORMAT", objTempValue)

		objTempValue = Me.USECONTACTADDRESSEESYSTEMFUNCTION
		dfi.SetValueIfNotNull("USECONTACTADDRESSEESYSTEMFUNCTION", objTempValue)

		objTempValue = Me.USECONTACTSALUTATIONFORMAT
		dfi.SetValueIfNotNull("USECONTACTSALUTATIONFORMAT", objTempValue)

		objTempValue = Me.USECONTACTSALUTATIONSYSTEMFUNCTION
		dfi.SetValueIfNotNull("USECONTACTSALUTATIONSYSTEMFUNCTION", objTempValue)

		' The item holds only the keys written above; the caller owns it, and it is not cached on
		' this instance.
		Return dfi
	End Function

	Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		' Routes the base class's DataFormItem loading through SetValues, so it has the same merge
		' behaviour: keys the item lacks keep their current values.
		Me.SetValues(dataFormItem)
	End Sub

#End Region

#Region "DataFormItemList objects"

	''' <summary>
	''' One row of the DATALISTIDS list, holding two nullable Guid columns and using the same load
	''' and save pattern as the outer class.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class DATALISTIDS_DATAITEM

#Region "Public Properties"

		Public Property QUERYID() As Nullable(Of System.Guid)
		
		Public Property DATALISTID() As Nullable(Of System.Guid)
		
#End Region

#Region "Default Internal Methods"

		''' <summary>
		''' Reads the QUERYID and DATALISTID keys of one row item; each is assigned only on a
		''' successful lookup, so a missing key leaves that column Nothing on a new row.
		''' </summary>
		Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			'# Declaration of local variables that we'll reuse as we pull out individual values from the dataformitem.
			Dim objTempValue As Object = Nothing
			Dim dffvTempValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim guidTempValue As Guid

			'# Single-instance, DATAFORM_INPUT_LIST_ENTRY_ITEM_FIELD, QUERYID, Nullable(Of Guid), 
			guidTempValue = Guid.Empty
			' Guid is a structure, so QUERYID gains a value only here, when the lookup succeeds.
			If dfi.TryGetValueForPropertyAssignment("QUERYID", guidTempValue) Then
				Me.QUERYID = guidTempValue
			End If

			'# Single-instance, DATAFORM_INPUT_LIST_ENTRY_ITEM_FIELD, DATALISTID, Nullable(Of Guid), 
			guidTempValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("DATALISTID", guidTempValue) Then
				Me.DATALISTID = guidTempValue
			End If

		End Sub

		''' <summary>
		''' Builds a new DataFormItem for this row alone; it is Friend, so only code in the same
		''' assembly can call it.
		''' </summary>
		Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim objTempValue As Object = Nothing

			objTempValue = Me.QUERYID
			' A Nullable without a value boxes to Nothing, so an unset column reaches
			' SetValueIfNotNull as a null value.
			dfi.SetValueIfNotNull("QUERYID", objTempValue)

			objTempValue = Me.DATALISTID
			dfi.SetValueIfNotNull("DATALISTID", objTempValue)

			Return dfi
		End Function

#End Region

	End Class

#End Region

End Class

End Namespace
