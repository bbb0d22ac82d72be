#Region " Option Statements "

Option Compare Binary
Option Explicit On
Option Strict On

#End Region

#Region " Imports "

Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms

#End Region

Namespace ViewForms.Constituent

''' <summary>
''' Typed holder for the vendor page expression view. Every value field is nullable, so a field the
''' reply did not carry stays Nothing instead of reading as False or 0.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class VendorPageExpressionViewFormData
	Inherits ViewFormData

	''' <summary>
	''' NAME is the only reference-typed value here, so it needs no Nullable wrapper; Nothing
	''' already marks a name that no load has supplied.
	''' </summary>
	Private _NAME As String
	''' <summary>
	''' For these flags, Nothing means SetValues never assigned the flag. It does not mean False.
	''' </summary>
	Private _ISINACTIVE As Boolean?
	''' <summary>
	''' DECEASED drops the IS prefix the other flags use, so its property name and its lookup key in
	''' SetValues are both spelled exactly "DECEASED".
	''' </summary>
	Private _DECEASED As Boolean?
	Private _ISORG As Boolean?
	Private _ISSELF As Boolean?
	Private _ISPROSPECT As Boolean?
	Private _ISFORMERPROSPECT As Boolean?
	Private _ISFUNDRAISER As Boolean?
	Private _ISFORMERFUNDRAISER As Boolean?
	Private _ISVOLUNTEER As Boolean?
	Private _ISFORMERVOLUNTEER As Boolean?
	Private _ISCOMMUNITYMEMBER As Boolean?
	Private _ISREGISTRANT As Boolean?
	Private _ISVENDOR As Boolean?
	''' <summary>
	''' A Guid? keeps "never loaded" (Nothing) apart from a loaded Guid.Empty, which a plain Guid
	''' field could not do.
	''' </summary>
	Private _APPUSERID As Guid?
	Private _ATTRIBUTEDEFINED As Boolean?
	Private _SMARTFIELDDEFINED As Boolean?
	Private _UPDATEPENDING As Boolean?
	''' <summary>
	''' Like APPUSERID, this stays Nothing until a successful CONSTITUENTID lookup, so a caller
	''' testing HasValue can tell an unread id from Guid.Empty.
	''' </summary>
	Private _CONSTITUENTID As Guid?
	Private _HASSPOUSE As Boolean?
	''' <summary>
	''' AGE is the only Integer? field, and the only one SetValues fills through TryGetValue and its
	''' own conversion rather than TryGetValueForPropertyAssignment.
	''' </summary>
	Private _AGE As Integer?
	Private _ISALUMNUS As Boolean?
	Private _ISSTUDENT As Boolean?
	Private _ISFORMERSTUDENT As Boolean?
	Private _VALIDSEARCHCRITERIASTRICT As Boolean?
	Private _VALIDSEARCHCRITERIARELAXED As Boolean?
	Private _HASCOMMUNITYDATA As Boolean?
	Private _ISGROUPMEMBER As Boolean?
	Private _ISGROUP As Boolean?
	Private _ISHOUSEHOLD As Boolean?
	Private _HASSTEWARDSHIPPLAN As Boolean?
	Private _ISPLANNEDGIVER As Boolean?
	Private _ISBANK As Boolean?
	Private _ISCOMMITTEE As Boolean?
	Private _ISGRANTOR As Boolean?
	Private _ISCOMMITTEEMEMBER As Boolean?
	Private _ISSPONSOR As Boolean?
	''' <summary>
	''' The field is Nullable Byte, so once loaded the code holds 0 through 255, and Nothing still
	''' means the code was never read.
	''' </summary>
	Private _SPONSORTYPECODE As Byte?
	Private _ISFORMERSPONSOR As Boolean?
	''' <summary>
	''' HASRECEIVEDFUNDS is the last field declared and also the last one SetValues reads, so the
	''' field order matches the load order.
	''' </summary>
	Private _HASRECEIVEDFUNDS As Boolean?

	''' <summary>
	''' The accessors are plain pass-throughs with no checks or conversion, so a caller can set any
	''' property back to Nothing after a load.
	''' </summary>
	Public Property NAME() As String
		Get
			Return Me._NAME
		End Get
		Set(ByVal value As String)
			Me._NAME = value
		End Set
	End Property

	''' <summary>
	''' SetValues hands this setter a plain Boolean; VB widens it to Boolean? implicitly, so a
	''' loaded flag always HasValue.
	''' </summary>
	Public Property ISINACTIVE() As Boolean?
		Get
			Return Me._ISINACTIVE
		End Get
		Set(ByVal value As Boolean?)
			Me._ISINACTIVE = value
		End Set
	End Property

	Public Property DECEASED() As Boolean?
		Get
			Return Me._DECEASED
		End Get
		Set(ByVal value As Boolean?)
			Me._DECEASED = value
		End Set
	End Property

	Public Property ISORG() As Boolean?
		Get
			Return Me._ISORG
		End Get
		Set(ByVal value As Boolean?)
			Me._ISORG = value
		End Set
	End Property

	Public Property ISSELF() As Boolean?
		Get
			Return Me._ISSELF
		End Get
		Set(ByVal value As Boolean?)
			Me._ISSELF = value
		End Set
	End Property

	Public Property ISPROSPECT() As Boolean?
		Get
			Return Me._ISPROSPECT
		End Get
		Set(ByVal value As Boolean?)
			Me._ISPROSPECT = value
		End Set
	End Property

	Public Property ISFORMERPROSPECT() As Boolean?
		Get
			Return Me._ISFORMERPROSPECT
		End Get
		Set(ByVal value As Boolean?)
			Me._ISFORMERPROSPECT = value
		End Set
	End Property

	Public Property ISFUNDRAISER() As Boolean?
		Get
			Return Me._ISFUNDRAISER
		End Get
		Set(ByVal value As Boolean?)
			Me._ISFUNDRAISER = value
		End Set
	End Property

	Public Property ISFORMERFUNDRAISER() As Boolean?
		Get
			Return Me._ISFORMERFUNDRAISER
		End Get
		Set(ByVal value As Boolean?)
			Me._ISFORMERFUNDRAISER = value
		End Set
	End Property

	Public Property ISVOLUNTEER() As Boolean?
		Get
			Return Me._ISVOLUNTEER
		End Get
		Set(ByVal value As Boolean?)
			Me._ISVOLUNTEER = value
		End Set
	End Property

	Public Property ISFORMERVOLUNTEER() As Boolean?
		Get
			Return Me._ISFORMERVOLUNTEER
		End Get
		Set(ByVal value As Boolean?)
			Me._ISFORMERVOLUNTEER = value
		End Set
	End Property

	Public Property ISCOMMUNITYMEMBER() As Boolean?
		Get
			Return Me._ISCOMMUNITYMEMBER
		End Get
		Set(ByVal value As Boolean?)
			Me._ISCOMMUNITYMEMBER = value
		End Set
	End Property

	Public Property ISREGISTRANT() As Boolean?
		Get
			Return Me._ISREGISTRANT
		End Get
		Set(ByVal value As Boolean?)
			Me._ISREGISTRANT = value
		End Set
	End Property

	Public Property ISVENDOR() As Boolean?
		Get
			Return Me._ISVENDOR
		End Get
		Set(ByVal value As Boolean?)
			Me._ISVENDOR = value
		End Set
	End Property

	''' <summary>
	''' Setting this to Guid.Empty is not the same as clearing it; only Nothing makes HasValue
	''' False.
	''' </summary>
	Public Property APPUSERID() As Guid?
		Get
			Return Me._APPUSERID
		End Get
		Set(ByVal value As Guid?)
			Me._APPUSERID = value
		End Set
	End Property

	Public Property ATTRIBUTEDEFINED() As Boolean?
		Get
			Return Me._ATTRIBUTEDEFINED
		End Get
		Set(ByVal value As Boolean?)
			Me._ATTRIBUTEDEFINED = value
		End Set
	End Property

	Public Property SMARTFIELDDEFINED() As Boolean?
		Get
			Return Me._SMARTFIELDDEFINED
		End Get
		Set(ByVal value As Boolean?)
			Me._SMARTFIELDDEFINED = value
		End Set
	End Property

	Public Property UPDATEPENDING() As Boolean?
		Get
			Return Me._UPDATEPENDING
		End Get
		Set(ByVal value As Boolean?)
			Me._UPDATEPENDING = value
		End Set
	End Property

	Public Property CONSTITUENTID() As Guid?
		Get
			Return Me._CONSTITUENTID
		End Get
		Set(ByVal value As Guid?)
			Me._CONSTITUENTID = value
		End Set
	End Property

	Public Property HASSPOUSE() As Boolean?
		Get
			Return Me._HASSPOUSE
		End Get
		Set(ByVal value As Boolean?)
			Me._HASSPOUSE = value
		End Set
	End Property

	''' <summary>
	''' The setter takes any Integer, negative or not. SetValues is the only code in this class that
	''' writes it from load data.
	''' </summary>
	Public Property AGE() As Integer?
		Get
			Return Me._AGE
		End Get
		Set(ByVal value As Integer?)
			Me._AGE = value
		End Set
	End Property

	Public Property ISALUMNUS() As Boolean?
		Get
			Return Me._ISALUMNUS
		End Get
		Set(ByVal value As Boolean?)
			Me._ISALUMNUS = value
		End Set
	End Property

	Public Property ISSTUDENT() As Boolean?
		Get
			Return Me._ISSTUDENT
		End Get
		Set(ByVal value As Boolean?)
			Me._ISSTUDENT = value
		End Set
	End Property

	Public Property ISFORMERSTUDENT() As Boolean?
		Get
			Return Me._ISFORMERSTUDENT
		End Get
		Set(ByVal value As Boolean?)
			Me._ISFORMERSTUDENT = value
		End Set
	End Property

	Public Property VALIDSEARCHCRITERIASTRICT() As Boolean?
		Get
			Return Me._VALIDSEARCHCRITERIASTRICT
		End Get
		Set(ByVal value As Boolean?)
			Me._VALIDSEARCHCRITERIASTRICT = value
		End Set
	End Property

	Public Property VALIDSEARCHCRITERIARELAXED() As Boolean?
		Get
			Return Me._VALIDSEARCHCRITERIARELAXED
		End Get
		Set(ByVal value As Boolean?)
			Me._VALIDSEARCHCRITERIARELAXED = value
		End Set
	End Property

	Public Property HASCOMMUNITYDATA() As Boolean?
		Get
			Return Me._HASCOMMUNITYDATA
		End Get
		Set(ByVal value As Boolean?)
			Me._HASCOMMUNITYDATA = value
		End Set
	End Property

	Public Property ISGROUPMEMBER() As Boolean?
		Get
			Return Me._ISGROUPMEMBER
		End Get
		Set(ByVal value As Boolean?)
			Me._ISGROUPMEMBER = value
		End Set
	End Property

	Public Property ISGROUP() As Boolean?
		Get
			Return Me._ISGROUP
		End Get
		Set(ByVal value As Boolean?)
			Me._ISGROUP = value
		End Set
	End Property

	Public Property ISHOUSEHOLD() As Boolean?
		Get
			Return Me._ISHOUSEHOLD
		End Get
		Set(ByVal value As Boolean?)
			Me._ISHOUSEHOLD = value
		End Set
	End Property

	Public Property HASSTEWARDSHIPPLAN() As Boolean?
		Get
			Return Me._HASSTEWARDSHIPPLAN
		End Get
		Set(ByVal value As Boolean?)
			Me._HASSTEWARDSHIPPLAN = value
		End Set
	End Property

	Public Property ISPLANNEDGIVER() As Boolean?
		Get
			Return Me._ISPLANNEDGIVER
		End Get
		Set(ByVal value As Boolean?)
			Me._ISPLANNEDGIVER = value
		End Set
	End Property

	Public Property ISBANK() As Boolean?
		Get
			Return Me._ISBANK
		End Get
		Set(ByVal value As Boolean?)
			Me._ISBANK = value
		End Set
	End Property

	Public Property ISCOMMITTEE() As Boolean?
		Get
			Return Me._ISCOMMITTEE
		End Get
		Set(ByVal value As Boolean?)
			Me._ISCOMMITTEE = value
		End Set
	End Property

	Public Property ISGRANTOR() As Boolean?
		Get
			Return Me._ISGRANTOR
		End Get
		Set(ByVal value As Boolean?)
			Me._ISGRANTOR = value
		End Set
	End Property

	Public Property ISCOMMITTEEMEMBER() As Boolean?
		Get
			Return Me._ISCOMMITTEEMEMBER
		End Get
		Set(ByVal value As Boolean?)
			Me._ISCOMMITTEEMEMBER = value
		End Set
	End Property

	Public Property ISSPONSOR() As Boolean?
		Get
			Return Me._ISSPONSOR
		End Get
		Set(ByVal value As Boolean?)
			Me._ISSPONSOR = value
		End Set
	End Property

	''' <summary>
	''' Within this class only SetValues assigns this property, and it does so from a Byte temp, so
	''' a loaded value is always in the Byte range.
	''' </summary>
	Public Property SPONSORTYPECODE() As Byte?
		Get
			Return Me._SPONSORTYPECODE
		End Get
		Set(ByVal value As Byte?)
			Me._SPONSORTYPECODE = value
		End Set
	End Property

	Public Property ISFORMERSPONSOR() As Boolean?
		Get
			Return Me._ISFORMERSPONSOR
		End Get
		Set(ByVal value As Boolean?)
			Me._ISFORMERSPONSOR = value
		End Set
	End Property

	Public Property HASRECEIVEDFUNDS() As Boolean?
		Get
			Return Me._HASRECEIVEDFUNDS
		End Get
		Set(ByVal value As Boolean?)
			Me._HASRECEIVEDFUNDS = value
		End Set
	End Property

	''' <summary>
	''' Initializes a new, blank <see cref="VendorPageExpressionViewFormData"/> instance, with default values.
	''' </summary>
	Public Sub New()
		' After this constructor every nullable property reads Nothing. For example, a new
		' instance's ISVENDOR returns Nothing, not False, until a load sets it.
		MyBase.New
	End Sub 'New

	''' <summary>
	''' Initializes a new, blank <see cref="VendorPageExpressionViewFormData"/> instance, setting values using the provided object.
	''' </summary>
	Public Sub New(ByVal reply As ServiceProxy.DataFormLoadReply)
		' The base constructor runs first, so SetValues below merges into an instance whose fields
		' are all still Nothing.
		MyBase.New
		' A missing reply or a reply without a DataFormItem gives a blank instance rather than an
		' exception.
		If ((Not (reply) Is Nothing) AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
			' Because the target starts blank, any field the reply leaves out stays Nothing here.
			' For example, a reply carrying only NAME yields an instance with NAME set and every
			' flag Nothing.
			Me.SetValues(reply.DataFormItem)
		End If 'If
	End Sub 'New

	''' <summary>
	''' Initializes a new, blank <see cref="VendorPageExpressionViewFormData"/> instance, setting values using the provided xml.
	''' </summary>
	Public Sub New(ByVal dataFormItemXml As String)
		' As with the other constructors, the base is built before any parsing, and all fields
		' start as Nothing.
		MyBase.New
		' This class only overrides the DataFormItem overload, so the String overload called here
		' comes from ViewFormData.
		Me.SetValuesFromDataFormItem(dataFormItemXml)
	End Sub 'New

	''' <summary>
	''' Gets the type-specific unique Guid for the view form
	''' </summary>
	Public Overrides ReadOnly Property DataFormInstanceID() As Guid
		Get
			' This ties the data class to its view form's spec id. Both must name the same form
			' for a load to match this class.
			Return VendorPageExpressionViewForm.SpecId
		End Get
	End Property 'DataFormInstanceID

	''' <summary>
	''' Sets the form data members' values from the DataFormItem objects.
	''' </summary>
	Friend Overloads Sub SetValues(ByVal dfi As DataFormItem)
		' Each field is applied only when the lookup succeeds. A field missing from dfi leaves the
		' current property value in place, so calling this on a filled instance merges rather than
		' resets.
		Dim value As Object = Nothing
		' value and field are used only by the AGE block further down. Every other field goes
		' through the typed TryGetValueForPropertyAssignment call instead.
		Dim field As DataFormFieldValue = Nothing

		' One temp per field lets each lookup write into a variable of the property's underlying
		' type before the value is copied to the nullable property.
		Dim NAME_temp As String = Nothing
		' The temps are non-nullable, and Nothing on a Boolean is False. A successful lookup
		' therefore always sets a flag to True or False, never back to Nothing.
		Dim ISINACTIVE_temp As Boolean = Nothing
		Dim DECEASED_temp As Boolean = Nothing
		Dim ISORG_temp As Boolean = Nothing
		Dim ISSELF_temp As Boolean = Nothing
		Dim ISPROSPECT_temp As Boolean = Nothing
		Dim ISFORMERPROSPECT_temp As Boolean = Nothing
		Dim ISFUNDRAISER_temp As Boolean = Nothing
		Dim ISFORMERFUNDRAISER_temp As Boolean = Nothing
		Dim ISVOLUNTEER_temp As Boolean = Nothing
		Dim ISFORMERVOLUNTEER_temp As Boolean = Nothing
		Dim ISCOMMUNITYMEMBER_temp As Boolean = Nothing
		Dim ISREGISTRANT_temp As Boolean = Nothing
		Dim ISVENDOR_temp As Boolean = Nothing
		' Nothing on a Guid is Guid.Empty, the same starting value the later reset assigns
		' explicitly.
		Dim APPUSERID_temp As Guid = Nothing
		Dim ATTRIBUTEDEFINED_temp As Boolean = Nothing
		Dim SMARTFIELDDEFINED_temp As Boolean = Nothing
		Dim UPDATEPENDING_temp As Boolean = Nothing
		Dim CONSTITUENTID_temp As Guid = Nothing
		Dim HASSPOUSE_temp As Boolean = Nothing
		Dim ISALUMNUS_temp As Boolean = Nothing
		Dim ISSTUDENT_temp As Boolean = Nothing
		Dim ISFORMERSTUDENT_temp As Boolean = Nothing
		Dim VALIDSEARCHCRITERIASTRICT_temp As Boolean = Nothing
		Dim VALIDSEARCHCRITERIARELAXED_temp As Boolean = Nothing
		Dim HASCOMMUNITYDATA_temp As Boolean = Nothing
		Dim ISGROUPMEMBER_temp As Boolean = Nothing
		Dim ISGROUP_temp As Boolean = Nothing
		Dim ISHOUSEHOLD_temp As Boolean = Nothing
		Dim HASSTEWARDSHIPPLAN_temp As Boolean = Nothing
		Dim ISPLANNEDGIVER_temp As Boolean = Nothing
		Dim ISBANK_temp As Boolean = Nothing
		Dim ISCOMMITTEE_temp As Boolean = Nothing
		Dim ISGRANTOR_temp As Boolean = Nothing
		Dim ISCOMMITTEEMEMBER_temp As Boolean = Nothing
		Dim ISSPONSOR_temp As Boolean = Nothing
		' Nothing on a Byte is 0, which matches the explicit 0 assigned before the SPONSORTYPECODE
		' lookup.
		Dim SPONSORTYPECODE_temp As Byte = Nothing
		Dim ISFORMERSPONSOR_temp As Boolean = Nothing
		Dim HASRECEIVEDFUNDS_temp As Boolean = Nothing
		' Each temp is reset just before its own lookup, so whatever the lookup leaves in it on a
		' miss is never copied to the property.
		NAME_temp = Nothing
		' The key literal must match the form's field name exactly. If the key is misspelled the
		' lookup fails quietly and NAME keeps its previous value, with no error raised.
		If dfi.TryGetValueForPropertyAssignment("NAME", NAME_temp) Then
			Me.NAME = NAME_temp
		End If 'If
		ISINACTIVE_temp = Nothing
		' Worked case: if dfi carries ISINACTIVE as true, the temp becomes True and the property
		' becomes True. If dfi lacks ISINACTIVE, the property keeps whatever it held before this
		' call.
		If dfi.TryGetValueForPropertyAssignment("ISINACTIVE", ISINACTIVE_temp) Then
			Me.ISINACTIVE = ISINACTIVE_temp
		End If 'If
		DECEASED_temp = Nothing
		If dfi.TryGetValueForPropertyAssignment("DECEASED", DECEASED_temp) Then
			Me.DECEASED = DECEASED_temp
		End If 'If
		ISORG_temp = Nothing
		If dfi.TryGetValueForPropertyAssignment("ISORG", ISORG_temp) Then
			Me.ISORG = ISORG_temp
		End If 'If
		ISSELF_temp = Nothing
		If dfi.TryGetValueForPropertyAssignment("ISSELF", ISSELF_temp) Then
			Me.ISSELF = ISSELF_temp
		End If 'If
		ISPROSPECT_temp = Nothing
		If dfi.TryGetValueForPropertyAssignment("ISPROSPECT", ISPROSPECT_temp) Then
			Me.ISPROSPECT = ISPROSPECT_temp
		End If 'If
		ISFORMERPROSPECT_temp = Nothing
		If dfi.TryGetValueForPropertyAssignment("ISFORMERPROSPECT", ISFORMERPROSPECT_temp) Then
			Me.ISFORMERPROSPECT = ISFORMERPROSPECT_temp
		End If 'If
		ISFUNDRAISER_temp = Nothing
		If dfi.TryGetValueForPropertyAssignment("ISFUNDRAISER", ISFUNDRAISER_temp) Then
			Me.ISFUNDRAISER = ISFUNDRAISER_temp
		End If 'If
		ISFORMERFUNDRAISER_temp = Nothing
		If dfi.TryGetValueForPropertyAssignment("ISFORMERFUNDRAISER", ISFORMERFUNDRAISER_temp) Then
			Me.ISFORMERFUNDRAISER = ISFORMERFUNDRAISER_temp
		End If 'If
		ISVOLUNTEER_temp = Nothing
		If dfi.TryGetValueForPropertyAssignment("ISVOLUNTEER", ISVOLUNTEER_temp) Then
			Me.ISVOLUNTEER = ISVOLUNTEER_temp
		End If 'If
		ISFORMERVOLUNTEER_temp = Nothing
		If dfi.TryGetValueForPropertyAssignment("ISFORMERVOLUNTEER", ISFORMERVOLUNTEER_temp) Then
			Me.ISFORMERVOLUNTEER = ISFORMERVOLUNTEER_temp
		End If 'If
		ISCOMMUNITYMEMBER_temp = Nothing
		If dfi.TryGetValueForPropertyAssignment("ISCOMMUNITYMEMBER", ISCOMMUNITYMEMBER_temp) Then
			Me.ISCOMMUNITYMEMBER = ISCOMMUNITYMEMBER_temp
		End If 'If
		ISREGISTRANT_temp = Nothing
		If dfi.TryGetValueForPropertyAssignment("ISREGISTRANT", ISREGISTRANT_temp) Then
			Me.ISREGISTRANT = ISREGISTRANT_temp
		End If 'If
		ISVENDOR_temp = Nothing
		' ISVENDOR follows the same pattern. A reply that omits it leaves the property Nothing on
		' a fresh instance and unchanged on a filled one.
		If dfi.TryGetValueForPropertyAssignment("ISVENDOR", ISVENDOR_temp) Then
			Me.ISVENDOR = ISVENDOR_temp
		End If 'If
		' The Guid.Empty start is never copied unless the lookup succeeds, so an absent APPUSERID
		' stays Nothing rather than becoming Guid.Empty.
		APPUSERID_temp = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("APPUSERID", APPUSERID_temp) Then
			Me.APPUSERID = APPUSERID_temp
		End If 'If
		ATTRIBUTEDEFINED_temp = Nothing
		If dfi.TryGetValueForPropertyAssignment("ATTRIBUTEDEFINED", ATTRIBUTEDEFINED_temp) Then
			Me.ATTRIBUTEDEFINED = ATTRIBUTEDEFINED_temp
		End If 'If
		SMARTFIELDDEFINED_temp = Nothing
		If dfi.TryGetValueForPropertyAssignment("SMARTFIELDDEFINED", SMARTFIELDDEFINED_temp) Then
			Me.SMARTFIELDDEFINED = SMARTFIELDDEFINED_temp
		End If 'If
		UPDATEPENDING_temp = Nothing
		If dfi.TryGetValueForPropertyAssignment("UPDATEPENDING", UPDATEPENDING_temp) Then
			Me.UPDATEPENDING = UPDATEPENDING_temp
		End If 'If
		' Same rule as APPUSERID: CONSTITUENTID becomes a Guid value only on a successful lookup,
		' and Guid.Empty is only the temp's starting value.
		CONSTITUENTID_temp = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", CONSTITUENTID_temp) Then
			Me.CONSTITUENTID = CONSTITUENTID_temp
		End If 'If
		HASSPOUSE_temp = Nothing
		If dfi.TryGetValueForPropertyAssignment("HASSPOUSE", HASSPOUSE_temp) Then
			Me.HASSPOUSE = HASSPOUSE_temp
		End If 'If
		' AGE is read by hand rather than through TryGetValueForPropertyAssignment. A null or
		' DBNull value leaves AGE unchanged, and a string goes through DataListStringValueToInt.
		value = Nothing
		' field is reset before the lookup so the null check below tests only what TryGetValue
		' returned for AGE.
		field = Nothing
		' TryGetValue hands back the raw DataFormFieldValue rather than a typed value, so the
		' checks and conversions below all happen in this method.
		If dfi.TryGetValue("AGE", field) Then
			' Even when the lookup succeeds the returned field object is tested for Nothing before
			' its Value is read.
			If (Not (field) Is Nothing) Then
				value = field.Value
				' Both a missing value and a database null count as absent. In either case AGE
				' keeps its previous value instead of being set to Nothing.
				If ((Not (value) Is Nothing) AndAlso (value IsNot System.DBNull.Value)) Then
					' Text values take a separate path, because a direct CType from String would
					' apply VB's general string conversion rather than the helper's.
					If TypeOf value Is String Then
						' What an unparseable string produces is decided by
						' DataListStringValueToInt, since its Integer result is assigned to AGE
						' unchanged.
						Me.AGE = DataListUtility.DataListStringValueToInt(CType(value, String))
					Else
						' Any non-string value must convert to Integer?, or CType throws here and
						' the rest of the fields stay unread.
						Me.AGE = CType(value, Integer?)
					End If 'If
				End If 'If
			End If 'If
		End If 'If
		' If the AGE conversion throws, NAME through HASSPOUSE already hold new values, while
		' ISALUMNUS and the 18 fields after it keep their old ones. The instance is then left
		' part-loaded.
		ISALUMNUS_temp = Nothing
		If dfi.TryGetValueForPropertyAssignment("ISALUMNUS", ISALUMNUS_temp) Then
			Me.ISALUMNUS = ISALUMNUS_temp
		End If 'If
		ISSTUDENT_temp = Nothing
		If dfi.TryGetValueForPropertyAssignment("ISSTUDENT", ISSTUDENT_temp) Then
			Me.ISSTUDENT = ISSTUDENT_temp
		End If 'If
		ISFORMERSTUDENT_temp = Nothing
		If dfi.TryGetValueForPropertyAssignment("ISFORMERSTUDENT", ISFORMERSTUDENT_temp) Then
			Me.ISFORMERSTUDENT = ISFORMERSTUDENT_temp
		End If 'If
		' The STRICT and RELAXED search flags are read separately, so one can be loaded while the
		' other stays Nothing.
		VALIDSEARCHCRITERIASTRICT_temp = Nothing
		If dfi.TryGetValueForPropertyAssignment("VALIDSEARCHCRITERIASTRICT", VALIDSEARCHCRITERIASTRICT_temp) Then
			Me.VALIDSEARCHCRITERIASTRICT = VALIDSEARCHCRITERIASTRICT_temp
		End If 'If
		VALIDSEARCHCRITERIARELAXED_temp = Nothing
		If dfi.TryGetValueForPropertyAssignment("VALIDSEARCHCRITERIARELAXED", VALIDSEARCHCRITERIARELAXED_temp) Then
			Me.VALIDSEARCHCRITERIARELAXED = VALIDSEARCHCRITERIARELAXED_temp
		End If 'If
		HASCOMMUNITYDATA_temp = Nothing
		If dfi.TryGetValueForPropertyAssignment("HASCOMMUNITYDATA", HASCOMMUNITYDATA_temp) Then
			Me.HASCOMMUNITYDATA = HASCOMMUNITYDATA_temp
		End If 'If
		ISGROUPMEMBER_temp = Nothing
		If dfi.TryGetValueForPropertyAssignment("ISGROUPMEMBER", ISGROUPMEMBER_temp) Then
			Me.ISGROUPMEMBER = ISGROUPMEMBER_temp
		End If 'If
		ISGROUP_temp = Nothing
		If dfi.TryGetValueForPropertyAssignment("ISGROUP", ISGROUP_temp) Then
			Me.ISGROUP = ISGROUP_temp
		End If 'If
		ISHOUSEHOLD_temp = Nothing
		If dfi.TryGetValueForPropertyAssignment("ISHOUSEHOLD", ISHOUSEHOLD_temp) Then
			Me.ISHOUSEHOLD = ISHOUSEHOLD_temp
		End If 'If
		HASSTEWARDSHIPPLAN_temp = Nothing
		If dfi.TryGetValueForPropertyAssignment("HASSTEWARDSHIPPLAN", HASSTEWARDSHIPPLAN_temp) Then
			Me.HASSTEWARDSHIPPLAN = HASSTEWARDSHIPPLAN_temp
		End If 'If
		ISPLANNEDGIVER_temp = Nothing
		If dfi.TryGetValueForPropertyAssignment("ISPLANNEDGIVER", ISPLANNEDGIVER_temp) Then
			Me.ISPLANNEDGIVER = ISPLANNEDGIVER_temp
		End If 'If
		ISBANK_temp = Nothing
		If dfi.TryGetValueForPropertyAssignment("ISBANK", ISBANK_temp) Then
			Me.ISBANK = ISBANK_temp
		End If 'If
		' ISCOMMITTEE and ISCOMMITTEEMEMBER are distinct keys with distinct temps, and neither
		' lookup affects the other.
		ISCOMMITTEE_temp = Nothing
		If dfi.TryGetValueForPropertyAssignment("ISCOMMITTEE", ISCOMMITTEE_temp) Then
			Me.ISCOMMITTEE = ISCOMMITTEE_temp
		End If 'If
		ISGRANTOR_temp = Nothing
		If dfi.TryGetValueForPropertyAssignment("ISGRANTOR", ISGRANTOR_temp) Then
			Me.ISGRANTOR = ISGRANTOR_temp
		End If 'If
		ISCOMMITTEEMEMBER_temp = Nothing
		If dfi.TryGetValueForPropertyAssignment("ISCOMMITTEEMEMBER", ISCOMMITTEEMEMBER_temp) Then
			Me.ISCOMMITTEEMEMBER = ISCOMMITTEEMEMBER_temp
		End If 'If
		ISSPONSOR_temp = Nothing
		If dfi.TryGetValueForPropertyAssignment("ISSPONSOR", ISSPONSOR_temp) Then
			Me.ISSPONSOR = ISSPONSOR_temp
		End If 'If
		' The Byte temp limits SPONSORTYPECODE to 0 through 255. The 0 is only a starting value
		' and is never assigned unless the lookup succeeds.
		SPONSORTYPECODE_temp = 0
		' Whether a stored number above 255 fails the lookup or raises an error depends on
		' TryGetValueForPropertyAssignment. This method only ever copies a Byte.
		If dfi.TryGetValueForPropertyAssignment("SPONSORTYPECODE", SPONSORTYPECODE_temp) Then
			Me.SPONSORTYPECODE = SPONSORTYPECODE_temp
		End If 'If
		ISFORMERSPONSOR_temp = Nothing
		If dfi.TryGetValueForPropertyAssignment("ISFORMERSPONSOR", ISFORMERSPONSOR_temp) Then
			Me.ISFORMERSPONSOR = ISFORMERSPONSOR_temp
		End If 'If
		HASRECEIVEDFUNDS_temp = Nothing
		' After this last lookup every field has either a fresh value or its earlier one; none is
		' ever cleared back to Nothing by this method.
		If dfi.TryGetValueForPropertyAssignment("HASRECEIVEDFUNDS", HASRECEIVEDFUNDS_temp) Then
			Me.HASRECEIVEDFUNDS = HASRECEIVEDFUNDS_temp
		End If 'If
	End Sub 'SetValues

	''' <summary>
	''' Sets the form data members' values from the DataFormItem objects.
	''' </summary>
	Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
		' This routes the base class's entry point to SetValues, so both paths share the same
		' merge-not-reset rule.
		Me.SetValues(dataFormItem)
	End Sub 'SetValuesFromDataFormItem

End Class

End Namespace
