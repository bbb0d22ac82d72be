Option Explicit On

Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI

Namespace ViewForms.Constituent
	''' <summary>
	''' Summary profile of one constituent, filled from the reply of the summary profile view form.
	''' This class only loads data; save builders exist only on the nested row classes.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentSummaryProfileViewFormData
		Inherits ViewFormData

#Region "Properties"
		''' <summary>
		''' Every value type here is nullable so that Nothing marks a field the reply did not
		''' supply, which is distinct from False, zero or Guid.Empty.
		''' </summary>
		Public Property ISCONSTITUENTPROFILE As Boolean?
		''' <summary>
		''' Every flag from here on is filled by its own lookup in SetValues, and no step compares
		''' one flag with another. The reply may therefore supply any mix, such as ISORGANIZATION
		''' and ISHOUSEHOLD both True, and the class stores it as given.
		''' </summary>
		Public Property ISORGANIZATION As Boolean?
		''' <summary>
		''' ADDRESS, PHONENUMBER and EMAILADDRESS hold the reply's display text, while ADDRESSID,
		''' PHONENUMBERID and EMAILADDRESSID are read near the end of SetValues by separate lookups.
		''' Nothing ties a text to its ID, so after a load either one can be set while the other
		''' stays Nothing.
		''' </summary>
		Public Property ADDRESS As String
		Public Property PHONENUMBER As String
		Public Property PHONETYPE As String
		Public Property EMAILADDRESS As String
		''' <summary>
		''' Each DONOT flag has three states: Nothing when the field was not loaded, otherwise the
		''' Boolean the lookup produced. A consumer that wants Nothing treated as False must do that
		''' itself, because the class never substitutes a default.
		''' </summary>
		Public Property DONOTMAIL As Boolean?
		Public Property DONOTEMAIL As Boolean?
		Public Property DONOTPHONE As Boolean?
		Public Property WEBADDRESS As String
		Public Property RELATEDCONSTITUENT As String
		Public Property RELATEDCONSTITUENTID As Guid?
		''' <summary>
		''' Every property ending in CONSTITUENCYTEXT is filled by the same TryGetValue and CStr
		''' block in SetValues, keyed by a string literal equal to the property name. Renaming a
		''' property does not rename that literal. Adding one needs both a property here and a
		''' matching block there.
		''' </summary>
		Public Property PLANNEDGIVERCONSTITUENCYTEXT As String
		Public Property BANKCONSTITUENCYTEXT As String
		Public Property RECOGNITIONCONSTITUENCYTEXT As String
		Public Property STUDENTENROLLMENTID As Guid?
		Public Property STUDENTCONSTITUENCYTEXT As String
		Public Property MEMBERCONSTITUENCYTEXT As String
		Public Property ADVOCATECONSTITUENCYTEXT As String
		Public Property BOARDMEMBERCONSTITUENCYTEXT As String
		Public Property RELATIONCONSTITUENCYTEXT As String
		Public Property STAFFCONSTITUENCYTEXT As String
		Public Property DONORCONSTITUENCYTEXT As String
		Public Property FUNDRAISERCONSTITUENCYTEXT As String
		Public Property PROSPECTCONSTITUENCYTEXT As String
		Public Property VOLUNTEERCONSTITUENCYTEXT As String
		Public Property PATRONCONSTITUENCYTEXT As String
		Public Property COMMUNITYMEMBERCONSTITUENCYTEXT As String
		Public Property USERDEFINEDCONSTITUENCYTEXT As String
		Public Property ALUMNUSSTATUSTEXT As String
		Public Property ALUMNUSENROLLMENTID As Guid?
		Public Property ALUMNUSCONSTITUENCYTEXT As String
		Public Property REGISTRANTSTATUSTEXT As String
		Public Property VENDORSTATUSTEXT As String
		''' <summary>
		''' ISINACTIVE and CONSTITUENTINACTIVITYREASON are separate lookups. SetValues does not
		''' clear the reason when ISINACTIVE is False, so on a reused instance a reason from an
		''' earlier load can remain beside a later False.
		''' </summary>
		Public Property ISINACTIVE As Boolean?
		''' <summary>
		''' DECEASEDDATE accepts either a string, parsed by DataListStringValueToFuzzyDate, or a
		''' value that is already a FuzzyDate.
		''' </summary>
		Public Property DECEASEDDATE As FuzzyDate
		''' <summary>
		''' PICTURE accepts either a string, passed to DataListStringValueToByteArray, or a value
		''' that is already a Byte array.
		''' </summary>
		Public Property PICTURE As Byte()
		Public Property PRIMARYEDUCATIONID As Guid?
		Public Property PRIMARYEDUCATION As String
		Public Property PRIMARYBUSINESSID As Guid?
		Public Property PRIMARYBUSINESS As String
		''' <summary>
		''' LOOKUPID is read through the typed string lookup, not the TryGetValue path that most
		''' text fields use. How a non-string or DBNull value becomes a string here is therefore
		''' decided by TryGetValueForPropertyAssignment.
		''' </summary>
		Public Property LOOKUPID As String
		Public Property WEALTHPOINTUPDATEPENDING As Boolean?
		Public Property EDUCATIONATTRIBUTEDEFINED As Boolean?
		Public Property MATCHFINDERCONSTITUENCYTEXT As String
		''' <summary>
		''' The Integer? members keep zero and absence apart. A reply value of 0 is stored as 0, and
		''' Nothing remains only for a field that was not loaded.
		''' </summary>
		Public Property MATCHFINDERONLINERECORDID As Integer?
		Public Property SOLICITCODECOUNT As Integer?
		Public Property HOUSEHOLDID As Guid?
		Public Property HOUSEHOLDTEXT As String
		Public Property ISGROUP As Boolean?
		Public Property GROUPTYPE As String
		Public Property GROUPMEMBERCOUNT As Integer?
		Public Property ISHOUSEHOLD As Boolean?
		Public Property GIVESANONYMOUSLY As Boolean?
		Public Property ISSPOUSEDECEASED As Boolean?
		Public Property ISDISSOLVED As Boolean?
		Public Property DECLARATIONSONFILE As Boolean?
		Public Property COMMITTEECONSTITUENCYTEXT As String
		Public Property ISCOMMITTEEMEMBER As Boolean?
		Public Property GRANTORCONSTITUENCYTEXT As String
		Public Property SPONSORCONSTITUENCYTEXT As String
		Public Property CONSTITUENTINACTIVITYREASON As String
		Public Property COMMITTEEMEMBERCONSTITUENCYTEXT As String
		Public Property FACULTYCONSTITUENCYTEXT As String
		Public Property ISDECEASED As Boolean?
		Public Property CURRENTENROLLMENTID As Guid?
		Public Property CURRENTSCHOOL As String
		''' <summary>
		''' Up to three current enrollments are held as separate ID and school pairs. Each half is
		''' read on its own, so an ID may be present without its school.
		''' </summary>
		Public Property CURRENTENROLLMENTID2 As Guid?
		Public Property CURRENTSCHOOL2 As String
		Public Property CURRENTENROLLMENTID3 As Guid?
		Public Property CURRENTSCHOOL3 As String
		Public Property LOYALDONORCONSTITUENCYTEXT As String
		Public Property MAJORDONORCONSTITUENCYTEXT As String
		Public Property STUDENTRELATIONCONSTITUENCYTEXT As String
		''' <summary>
		''' The two confidentiality flags sit beside PHONENUMBER and ADDRESS but are not applied to
		''' them. SetValues loads the phone and address text whatever these flags hold, so any
		''' hiding of confidential values has to happen in the code that displays them.
		''' </summary>
		Public Property PHONEISCONFIDENTIAL As Boolean?
		Public Property ADDRESSISCONFIDENTIAL As Boolean?
		''' <summary>
		''' CONSTITUENCIESDISPLAYORDER, USERDEFINEDCONSTITUENCIES and STUDENTRELATIONCONSTITUENCIES
		''' are public fields, not properties. Reflection or binding that lists only properties will
		''' not see them.
		''' </summary>
		Public CONSTITUENCIESDISPLAYORDER As CONSTITUENCIESDISPLAYORDER_DATAITEM()
		''' <summary>
		''' SPONSORTYPECODE is a Byte?, so only codes from 0 to 255 fit. Converting the reply's
		''' value into bytevalue, and what happens to a larger one, is left to
		''' TryGetValueForPropertyAssignment.
		''' </summary>
		Public Property SPONSORTYPECODE As Byte?
		Public Property LIFECYCLESTAGE As String
		''' <summary>
		''' LIFECYCLESTAGE with LIFECYCLESTAGEASOF, and PLANNEDGIVERSTAGE with
		''' PLANNEDGIVERSTAGEASOF, come from separate lookups. A stage can therefore be loaded with
		''' no date, and a date with no stage.
		''' </summary>
		Public Property LIFECYCLESTAGEASOF As DateTime?
		Public Property PLANNEDGIVERSTAGE As String
		Public Property PLANNEDGIVERSTAGEASOF As DateTime?
		''' <summary>
		''' DONORSTATECODE and DONORSTATE are read independently. Neither is derived from the other,
		''' so they agree only as far as the reply makes them agree.
		''' </summary>
		Public Property DONORSTATECODE As Integer?
		Public Property DONORSTATE As String
		Public Property LASTREVENUEDATE As DateTime?
		Public Property ADDRESSID As Guid?
		Public Property PHONENUMBERID As Guid?
		Public Property EMAILADDRESSID As Guid?
		''' <summary>
		''' TOPPARENTID and TOPPARENT are taken straight from the reply, and nothing here follows
		''' parent links to find the top one.
		''' </summary>
		Public Property TOPPARENTID As Guid?
		Public Property TOPPARENT As String
		''' <summary>
		''' Nothing here means the field was absent from the reply, while an empty array means it
		''' came with no rows.
		''' </summary>
		Public USERDEFINEDCONSTITUENCIES As USERDEFINEDCONSTITUENCIES_DATAITEM()
		''' <summary>
		''' Built row by row like USERDEFINEDCONSTITUENCIES, with each element a
		''' STUDENTRELATIONCONSTITUENCIES_DATAITEM created during SetValues. The single
		''' STUDENTRELATIONCONSTITUENCYTEXT string is loaded separately and is not joined from these
		''' rows.
		''' </summary>
		Public STUDENTRELATIONCONSTITUENCIES As STUDENTRELATIONCONSTITUENCIES_DATAITEM()
		''' <summary>
		''' Loaded like any other flag. Nothing in this class consults it before setting or exposing
		''' the personal fields, so any permission check based on it has to be made by the caller.
		''' </summary>
		Public Property USER_GRANTED_CONSTITPERSONALINFO_EDIT As Boolean?

#End Region

		''' <summary>
		''' Leaves every property and field Nothing. A caller can fill the instance later through
		''' SetValuesFromDataFormItem, which merges into it under the same rules as construction
		''' from a reply.
		''' </summary>
		Public Sub New()
			MyBase.New()

		End Sub

		Public Sub New(ByVal reply As ServiceProxy.DataFormLoadReply)
			' A missing reply, or a reply without a DataFormItem, yields an instance with every
			' member Nothing instead of an exception.
			If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
				' Visual Basic runs the base constructor before this body, so ViewFormData is
				' already initialized when SetValues starts filling fields.
				SetValues(reply.DataFormItem)
			End If
		End Sub

		''' <summary>
		''' The string overload is inherited from ViewFormData. Only the DataFormItem overload is
		''' overridden in this class.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			' The string overload is called through Me during construction, so the XML is
			' processed while this instance is being built. Any exception it raises leaves the
			' constructor, and no instance is returned.
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		''' <summary>
		''' Every instance reports ConstituentSummaryProfileViewForm.SpecId, whatever data was
		''' loaded into it.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID As Guid
			Get
				Return ConstituentSummaryProfileViewForm.SpecId
			End Get
		End Property

		''' <summary>
		''' A field that is missing from dfi, or that holds Nothing or DBNull, leaves its property
		''' untouched, and nothing is cleared first. On a new instance that leaves Nothing. Calling
		''' this again on a used instance keeps the earlier values of any field the new item lacks.
		''' </summary>
		Friend Overloads Sub SetValues(ByVal dfi As DataFormItem)

			' Each block reads one named field into its own property and never reads another
			' block's result, so blocks can be reordered or removed independently. The scratch
			' variables are reset before every use so each lookup starts from the same default.
			Dim lvalue As Object = Nothing
			' dffv and lvalue serve the untyped TryGetValue path, holding the field wrapper and
			' then its Value. str, boolvalue, bytevalue, dateval and guidVal receive the output of
			' the typed lookups. All blocks share these variables, which is why each block sets
			' its own before use.
			Dim dffv As DataFormFieldValue = Nothing
			Dim str As String = Nothing

			'mapped fields

			Dim boolvalue As Boolean = False
			' Not initialized here. Visual Basic starts a Byte local at 0, and the SPONSORTYPECODE
			' block sets it again before its lookup.
			Dim bytevalue As Byte
			Dim dateval As Nullable(Of DateTime)
			Dim guidVal As Guid

			' A flag block works in two steps: the lookup writes into boolvalue and returns
			' whether it succeeded, and only after success is boolvalue wrapped in a new Boolean?.
			' A reply with ISCONSTITUENTPROFILE true gives True; a reply without it leaves the
			' property Nothing on a new instance, never False.
			boolvalue = False
			If dfi.TryGetValueForPropertyAssignment("ISCONSTITUENTPROFILE", boolvalue) = True Then
				Me.ISCONSTITUENTPROFILE = New Boolean?(boolvalue)
			End If
			boolvalue = False
			If dfi.TryGetValueForPropertyAssignment("ISORGANIZATION", boolvalue) = True Then
				Me.ISORGANIZATION = New Boolean?(boolvalue)
			End If
			str = Nothing
			' str is set to Nothing before each string lookup. If a lookup reports success without
			' writing str, the property therefore gets Nothing instead of text left from the
			' previous field; for example, PHONENUMBER cannot pick up ADDRESS's text.
			If dfi.TryGetValueForPropertyAssignment("ADDRESS", str) = True Then
				Me.ADDRESS = str
			End If
			str = Nothing
			If dfi.TryGetValueForPropertyAssignment("PHONENUMBER", str) = True Then
				Me.PHONENUMBER = str
			End If
			str = Nothing
			If dfi.TryGetValueForPropertyAssignment("PHONETYPE", str) = True Then
				Me.PHONETYPE = str
			End If
			str = Nothing
			If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS", str) = True Then
				Me.EMAILADDRESS = str
			End If
			boolvalue = False
			If dfi.TryGetValueForPropertyAssignment("DONOTMAIL", boolvalue) = True Then
				Me.DONOTMAIL = New Boolean?(boolvalue)
			End If
			boolvalue = False
			If dfi.TryGetValueForPropertyAssignment("DONOTEMAIL", boolvalue) = True Then
				Me.DONOTEMAIL = New Boolean?(boolvalue)
			End If
			boolvalue = False
			If dfi.TryGetValueForPropertyAssignment("DONOTPHONE", boolvalue) = True Then
				Me.DONOTPHONE = New Boolean?(boolvalue)
			End If
			str = Nothing
			If dfi.TryGetValueForPropertyAssignment("WEBADDRESS", str) = True Then
				Me.WEBADDRESS = str
			End If

			' Text fields read this way accept any value that is not Nothing or DBNull. Either
			' branch converts with CStr, so a number or Boolean arrives as its text form; for
			' example, True becomes "True".
			lvalue = Nothing
			dffv = Nothing
			' TryGetValue returns the field wrapper rather than a converted value. The nested
			' checks then skip, in order, a missing field, a Nothing wrapper and a Value that is
			' Nothing or DBNull. Only a value that passes all three reaches the property.
			If dfi.TryGetValue("RELATEDCONSTITUENT", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						If TypeOf lvalue Is String Then
							Me.RELATEDCONSTITUENT = CStr(lvalue)
						Else
							Me.RELATEDCONSTITUENT = CStr(lvalue)
						End If
					End If
				End If
			End If

			' RELATEDCONSTITUENTID is read independently of RELATEDCONSTITUENT, so either may be
			' set while the other stays Nothing.
			guidVal = Guid.Empty
			' The property receives exactly the Guid that the lookup wrote, so a successful lookup
			' always leaves RELATEDCONSTITUENTID holding a value. Only a failed lookup leaves it
			' unchanged.
			If dfi.TryGetValueForPropertyAssignment("RELATEDCONSTITUENTID", guidVal) = True Then
				Me.RELATEDCONSTITUENTID = New Guid?(guidVal)
			End If


			lvalue = Nothing
			dffv = Nothing
			If dfi.TryGetValue("PLANNEDGIVERCONSTITUENCYTEXT", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						If TypeOf lvalue Is String Then
							Me.PLANNEDGIVERCONSTITUENCYTEXT = CStr(lvalue)
						Else
							Me.PLANNEDGIVERCONSTITUENCYTEXT = CStr(lvalue)
						End If
					End If
				End If
			End If


			lvalue = Nothing
			dffv = Nothing
			If dfi.TryGetValue("BANKCONSTITUENCYTEXT", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						If TypeOf lvalue Is String Then
							Me.BANKCONSTITUENCYTEXT = CStr(lvalue)
						Else
							Me.BANKCONSTITUENCYTEXT = CStr(lvalue)
						End If
					End If
				End If
			End If


			lvalue = Nothing
			dffv = Nothing
			If dfi.TryGetValue("RECOGNITIONCONSTITUENCYTEXT", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						If TypeOf lvalue Is String Then
							Me.RECOGNITIONCONSTITUENCYTEXT = CStr(lvalue)
						Else
							Me.RECOGNITIONCONSTITUENCYTEXT = CStr(lvalue)
						End If
					End If
				End If
			End If

			guidVal = Guid.Empty
			' Read independently of STUDENTCONSTITUENCYTEXT below, so a student constituency text
			' can be loaded without an enrollment ID, and the reverse.
			If dfi.TryGetValueForPropertyAssignment("STUDENTENROLLMENTID", guidVal) = True Then
				Me.STUDENTENROLLMENTID = New Guid?(guidVal)
			End If

			lvalue = Nothing
			dffv = Nothing
			If dfi.TryGetValue("STUDENTCONSTITUENCYTEXT", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						If TypeOf lvalue Is String Then
							Me.STUDENTCONSTITUENCYTEXT = CStr(lvalue)
						Else
							Me.STUDENTCONSTITUENCYTEXT = CStr(lvalue)
						End If
					End If
				End If
			End If


			lvalue = Nothing
			dffv = Nothing
			If dfi.TryGetValue("MEMBERCONSTITUENCYTEXT", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						If TypeOf lvalue Is String Then
							Me.MEMBERCONSTITUENCYTEXT = CStr(lvalue)
						Else
							Me.MEMBERCONSTITUENCYTEXT = CStr(lvalue)
						End If
					End If
				End If
			End If


			lvalue = Nothing
			dffv = Nothing
			If dfi.TryGetValue("ADVOCATECONSTITUENCYTEXT", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						If TypeOf lvalue Is String Then
							Me.ADVOCATECONSTITUENCYTEXT = CStr(lvalue)
						Else
							Me.ADVOCATECONSTITUENCYTEXT = CStr(lvalue)
						End If
					End If
				End If
			End If


			lvalue = Nothing
			dffv = Nothing
			If dfi.TryGetValue("BOARDMEMBERCONSTITUENCYTEXT", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						If TypeOf lvalue Is String Then
							Me.BOARDMEMBERCONSTITUENCYTEXT = CStr(lvalue)
						Else
							Me.BOARDMEMBERCONSTITUENCYTEXT = CStr(lvalue)
						End If
					End If
				End If
			End If


			lvalue = Nothing
			dffv = Nothing
			If dfi.TryGetValue("RELATIONCONSTITUENCYTEXT", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						If TypeOf lvalue Is String Then
							Me.RELATIONCONSTITUENCYTEXT = CStr(lvalue)
						Else
							Me.RELATIONCONSTITUENCYTEXT = CStr(lvalue)
						End If
					End If
				End If
			End If


			lvalue = Nothing
			dffv = Nothing
			If dfi.TryGetValue("STAFFCONSTITUENCYTEXT", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						If TypeOf lvalue Is String Then
							Me.STAFFCONSTITUENCYTEXT = CStr(lvalue)
						Else
							Me.STAFFCONSTITUENCYTEXT = CStr(lvalue)
						End If
					End If
				End If
			End If


			lvalue = Nothing
			dffv = Nothing
			If dfi.TryGetValue("DONORCONSTITUENCYTEXT", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						If TypeOf lvalue Is String Then
							Me.DONORCONSTITUENCYTEXT = CStr(lvalue)
						Else
							Me.DONORCONSTITUENCYTEXT = CStr(lvalue)
						End If
					End If
				End If
			End If


			lvalue = Nothing
			dffv = Nothing
			If dfi.TryGetValue("FUNDRAISERCONSTITUENCYTEXT", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						If TypeOf lvalue Is String Then
							Me.FUNDRAISERCONSTITUENCYTEXT = CStr(lvalue)
						Else
							Me.FUNDRAISERCONSTITUENCYTEXT = CStr(lvalue)
						End If
					End If
				End If
			End If


			lvalue = Nothing
			dffv = Nothing
			If dfi.TryGetValue("PROSPECTCONSTITUENCYTEXT", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						If TypeOf lvalue Is String Then
							Me.PROSPECTCONSTITUENCYTEXT = CStr(lvalue)
						Else
							Me.PROSPECTCONSTITUENCYTEXT = CStr(lvalue)
						End If
					End If
				End If
			End If


			lvalue = Nothing
			dffv = Nothing
			If dfi.TryGetValue("VOLUNTEERCONSTITUENCYTEXT", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						If TypeOf lvalue Is String Then
							Me.VOLUNTEERCONSTITUENCYTEXT = CStr(lvalue)
						Else
							Me.VOLUNTEERCONSTITUENCYTEXT = CStr(lvalue)
						End If
					End If
				End If
			End If


			lvalue = Nothing
			dffv = Nothing
			If dfi.TryGetValue("PATRONCONSTITUENCYTEXT", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						If TypeOf lvalue Is String Then
							Me.PATRONCONSTITUENCYTEXT = CStr(lvalue)
						Else
							Me.PATRONCONSTITUENCYTEXT = CStr(lvalue)
						End If
					End If
				End If
			End If


			lvalue = Nothing
			dffv = Nothing
			If dfi.TryGetValue("COMMUNITYMEMBERCONSTITUENCYTEXT", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						If TypeOf lvalue Is String Then
							Me.COMMUNITYMEMBERCONSTITUENCYTEXT = CStr(lvalue)
						Else
							Me.COMMUNITYMEMBERCONSTITUENCYTEXT = CStr(lvalue)
						End If
					End If
				End If
			End If


			lvalue = Nothing
			dffv = Nothing
			If dfi.TryGetValue("USERDEFINEDCONSTITUENCYTEXT", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						If TypeOf lvalue Is String Then
							Me.USERDEFINEDCONSTITUENCYTEXT = CStr(lvalue)
						Else
							Me.USERDEFINEDCONSTITUENCYTEXT = CStr(lvalue)
						End If
					End If
				End If
			End If


			lvalue = Nothing
			dffv = Nothing
			' ALUMNUSSTATUSTEXT, ALUMNUSENROLLMENTID and ALUMNUSCONSTITUENCYTEXT follow as three
			' separate lookups, and none is a condition for reading the next.
			If dfi.TryGetValue("ALUMNUSSTATUSTEXT", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						If TypeOf lvalue Is String Then
							Me.ALUMNUSSTATUSTEXT = CStr(lvalue)
						Else
							Me.ALUMNUSSTATUSTEXT = CStr(lvalue)
						End If
					End If
				End If
			End If

			guidVal = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ALUMNUSENROLLMENTID", guidVal) = True Then
				Me.ALUMNUSENROLLMENTID = New Guid?(guidVal)
			End If


			lvalue = Nothing
			dffv = Nothing
			If dfi.TryGetValue("ALUMNUSCONSTITUENCYTEXT", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						If TypeOf lvalue Is String Then
							Me.ALUMNUSCONSTITUENCYTEXT = CStr(lvalue)
						Else
							Me.ALUMNUSCONSTITUENCYTEXT = CStr(lvalue)
						End If
					End If
				End If
			End If


			lvalue = Nothing
			dffv = Nothing
			If dfi.TryGetValue("REGISTRANTSTATUSTEXT", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						If TypeOf lvalue Is String Then
							Me.REGISTRANTSTATUSTEXT = CStr(lvalue)
						Else
							Me.REGISTRANTSTATUSTEXT = CStr(lvalue)
						End If
					End If
				End If
			End If


			lvalue = Nothing
			dffv = Nothing
			If dfi.TryGetValue("VENDORSTATUSTEXT", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						If TypeOf lvalue Is String Then
							Me.VENDORSTATUSTEXT = CStr(lvalue)
						Else
							Me.VENDORSTATUSTEXT = CStr(lvalue)
						End If
					End If
				End If
			End If

			boolvalue = False
			If dfi.TryGetValueForPropertyAssignment("ISINACTIVE", boolvalue) = True Then
				Me.ISINACTIVE = New Boolean?(boolvalue)
			End If


			lvalue = Nothing
			dffv = Nothing

			' A string value goes to DataListStringValueToFuzzyDate, and its result is stored as
			' is. ISDECEASED is read much later by its own lookup and is neither set from this
			' date nor checked against it.
			If dfi.TryGetValue("DECEASEDDATE", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						If TypeOf lvalue Is String Then
							Me.DECEASEDDATE = DataListUtility.DataListStringValueToFuzzyDate(CStr(lvalue))
						Else
							' A non-string value must already be a FuzzyDate or convertible to
							' one, or CType throws InvalidCastException.
							Me.DECEASEDDATE = CType(lvalue, FuzzyDate)
						End If
					End If
				End If
			End If


			lvalue = Nothing
			dffv = Nothing
			' CType on a Byte array only casts the reference, so PICTURE shares the array object
			' that dffv.Value returned. Changing its bytes through PICTURE changes them for every
			' other holder of that array.
			If dfi.TryGetValue("PICTURE", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						If TypeOf lvalue Is String Then
							Me.PICTURE = DataListUtility.DataListStringValueToByteArray(CStr(lvalue))
						Else
							' A non-string value must already be a Byte array, or CType throws
							' InvalidCastException.
							Me.PICTURE = CType(lvalue, Byte())
						End If
					End If
				End If
			End If

			guidVal = Guid.Empty
			' PRIMARYEDUCATIONID with PRIMARYEDUCATION, and PRIMARYBUSINESSID with PRIMARYBUSINESS
			' below, are read one after the other but independently. Each ID can therefore be
			' present or absent apart from its text.
			If dfi.TryGetValueForPropertyAssignment("PRIMARYEDUCATIONID", guidVal) = True Then
				Me.PRIMARYEDUCATIONID = New Guid?(guidVal)
			End If


			lvalue = Nothing
			dffv = Nothing
			If dfi.TryGetValue("PRIMARYEDUCATION", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						If TypeOf lvalue Is String Then
							Me.PRIMARYEDUCATION = CStr(lvalue)
						Else
							Me.PRIMARYEDUCATION = CStr(lvalue)
						End If
					End If
				End If
			End If

			guidVal = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESSID", guidVal) = True Then
				Me.PRIMARYBUSINESSID = New Guid?(guidVal)
			End If


			lvalue = Nothing
			dffv = Nothing
			If dfi.TryGetValue("PRIMARYBUSINESS", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						If TypeOf lvalue Is String Then
							Me.PRIMARYBUSINESS = CStr(lvalue)
						Else
							Me.PRIMARYBUSINESS = CStr(lvalue)
						End If
					End If
				End If
			End If
			str = Nothing
			If dfi.TryGetValueForPropertyAssignment("LOOKUPID", str) = True Then
				Me.LOOKUPID = str
			End If
			boolvalue = False
			If dfi.TryGetValueForPropertyAssignment("WEALTHPOINTUPDATEPENDING", boolvalue) = True Then
				Me.WEALTHPOINTUPDATEPENDING = New Boolean?(boolvalue)
			End If
			boolvalue = False
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONATTRIBUTEDEFINED", boolvalue) = True Then
				Me.EDUCATIONATTRIBUTEDEFINED = New Boolean?(boolvalue)
			End If

			lvalue = Nothing
			dffv = Nothing
			If dfi.TryGetValue("MATCHFINDERCONSTITUENCYTEXT", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						If TypeOf lvalue Is String Then
							Me.MATCHFINDERCONSTITUENCYTEXT = CStr(lvalue)
						Else
							Me.MATCHFINDERCONSTITUENCYTEXT = CStr(lvalue)
						End If
					End If
				End If
			End If


			lvalue = Nothing
			dffv = Nothing
			' The string branch always produces a value, because the helper's Integer result is
			' wrapped in a new Integer?. The non-string branch stores whatever CType makes of the
			' value; for example, a boxed Integer 7 becomes 7.
			If dfi.TryGetValue("MATCHFINDERONLINERECORDID", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						If TypeOf lvalue Is String Then
							Me.MATCHFINDERONLINERECORDID = New Integer?(DataListUtility.DataListStringValueToInt(CStr(lvalue)))
						Else
							' Only string values go through DataListStringValueToInt. Any other
							' value goes through CType, which throws if it cannot become an
							' Integer.
							Me.MATCHFINDERONLINERECORDID = CType(lvalue, Integer?)
						End If
					End If
				End If
			End If


			lvalue = Nothing
			dffv = Nothing
			' A reply count of 0 is stored as 0 rather than Nothing, so a consumer can tell a
			' count of no solicit codes from a count that was not loaded.
			If dfi.TryGetValue("SOLICITCODECOUNT", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						If TypeOf lvalue Is String Then
							Me.SOLICITCODECOUNT = New Integer?(DataListUtility.DataListStringValueToInt(CStr(lvalue)))
						Else
							Me.SOLICITCODECOUNT = CType(lvalue, Integer?)
						End If
					End If
				End If
			End If

			guidVal = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("HOUSEHOLDID", guidVal) = True Then
				Me.HOUSEHOLDID = New Guid?(guidVal)
			End If


			lvalue = Nothing
			dffv = Nothing
			If dfi.TryGetValue("HOUSEHOLDTEXT", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						If TypeOf lvalue Is String Then
							Me.HOUSEHOLDTEXT = CStr(lvalue)
						Else
							Me.HOUSEHOLDTEXT = CStr(lvalue)
						End If
					End If
				End If
			End If

			boolvalue = False
			' GROUPTYPE and GROUPMEMBERCOUNT below are read whether ISGROUP comes back True, False
			' or not at all. Their values are kept even from a reply that does not mark the
			' constituent as a group.
			If dfi.TryGetValueForPropertyAssignment("ISGROUP", boolvalue) = True Then
				Me.ISGROUP = New Boolean?(boolvalue)
			End If
			str = Nothing
			If dfi.TryGetValueForPropertyAssignment("GROUPTYPE", str) = True Then
				Me.GROUPTYPE = str
			End If

			lvalue = Nothing
			dffv = Nothing
			If dfi.TryGetValue("GROUPMEMBERCOUNT", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						If TypeOf lvalue Is String Then
							Me.GROUPMEMBERCOUNT = New Integer?(DataListUtility.DataListStringValueToInt(CStr(lvalue)))
						Else
							Me.GROUPMEMBERCOUNT = CType(lvalue, Integer?)
						End If
					End If
				End If
			End If
			boolvalue = False
			If dfi.TryGetValueForPropertyAssignment("ISHOUSEHOLD", boolvalue) = True Then
				Me.ISHOUSEHOLD = New Boolean?(boolvalue)
			End If
			boolvalue = False
			If dfi.TryGetValueForPropertyAssignment("GIVESANONYMOUSLY", boolvalue) = True Then
				Me.GIVESANONYMOUSLY = New Boolean?(boolvalue)
			End If
			boolvalue = False
			If dfi.TryGetValueForPropertyAssignment("ISSPOUSEDECEASED", boolvalue) = True Then
				Me.ISSPOUSEDECEASED = New Boolean?(boolvalue)
			End If
			boolvalue = False
			If dfi.TryGetValueForPropertyAssignment("ISDISSOLVED", boolvalue) = True Then
				Me.ISDISSOLVED = New Boolean?(boolvalue)
			End If
			boolvalue = False
			If dfi.TryGetValueForPropertyAssignment("DECLARATIONSONFILE", boolvalue) = True Then
				Me.DECLARATIONSONFILE = New Boolean?(boolvalue)
			End If

			lvalue = Nothing
			dffv = Nothing
			If dfi.TryGetValue("COMMITTEECONSTITUENCYTEXT", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						If TypeOf lvalue Is String Then
							Me.COMMITTEECONSTITUENCYTEXT = CStr(lvalue)
						Else
							Me.COMMITTEECONSTITUENCYTEXT = CStr(lvalue)
						End If
					End If
				End If
			End If

			boolvalue = False
			' ISCOMMITTEEMEMBER is loaded apart from COMMITTEECONSTITUENCYTEXT and
			' COMMITTEEMEMBERCONSTITUENCYTEXT, and the flag is not set from whether those texts
			' arrived.
			If dfi.TryGetValueForPropertyAssignment("ISCOMMITTEEMEMBER", boolvalue) = True Then
				Me.ISCOMMITTEEMEMBER = New Boolean?(boolvalue)
			End If


			lvalue = Nothing
			dffv = Nothing
			If dfi.TryGetValue("GRANTORCONSTITUENCYTEXT", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						If TypeOf lvalue Is String Then
							Me.GRANTORCONSTITUENCYTEXT = CStr(lvalue)
						Else
							Me.GRANTORCONSTITUENCYTEXT = CStr(lvalue)
						End If
					End If
				End If
			End If


			lvalue = Nothing
			dffv = Nothing
			If dfi.TryGetValue("SPONSORCONSTITUENCYTEXT", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						If TypeOf lvalue Is String Then
							Me.SPONSORCONSTITUENCYTEXT = CStr(lvalue)
						Else
							Me.SPONSORCONSTITUENCYTEXT = CStr(lvalue)
						End If
					End If
				End If
			End If
			str = Nothing
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTINACTIVITYREASON", str) = True Then
				Me.CONSTITUENTINACTIVITYREASON = str
			End If


			lvalue = Nothing
			dffv = Nothing
			If dfi.TryGetValue("COMMITTEEMEMBERCONSTITUENCYTEXT", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						If TypeOf lvalue Is String Then
							Me.COMMITTEEMEMBERCONSTITUENCYTEXT = CStr(lvalue)
						Else
							Me.COMMITTEEMEMBERCONSTITUENCYTEXT = CStr(lvalue)
						End If
					End If
				End If
			End If


			lvalue = Nothing
			dffv = Nothing
			If dfi.TryGetValue("FACULTYCONSTITUENCYTEXT", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						If TypeOf lvalue Is String Then
							Me.FACULTYCONSTITUENCYTEXT = CStr(lvalue)
						Else
							Me.FACULTYCONSTITUENCYTEXT = CStr(lvalue)
						End If
					End If
				End If
			End If

			boolvalue = False
			If dfi.TryGetValueForPropertyAssignment("ISDECEASED", boolvalue) = True Then
				Me.ISDECEASED = New Boolean?(boolvalue)
			End If

			guidVal = Guid.Empty
			' The enrollment slots are filled in the order 1, 2, 3, but no slot depends on the one
			' before. Slot 3 can therefore hold an ID while slot 2 stays Nothing.
			If dfi.TryGetValueForPropertyAssignment("CURRENTENROLLMENTID", guidVal) = True Then
				Me.CURRENTENROLLMENTID = New Guid?(guidVal)
			End If
			lvalue = Nothing
			dffv = Nothing
			If dfi.TryGetValue("CURRENTSCHOOL", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						If TypeOf lvalue Is String Then
							Me.CURRENTSCHOOL = CStr(lvalue)
						Else
							Me.CURRENTSCHOOL = CStr(lvalue)
						End If
					End If
				End If
			End If

			guidVal = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CURRENTENROLLMENTID2", guidVal) = True Then
				Me.CURRENTENROLLMENTID2 = New Guid?(guidVal)
			End If
			lvalue = Nothing
			dffv = Nothing
			If dfi.TryGetValue("CURRENTSCHOOL2", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						If TypeOf lvalue Is String Then
							Me.CURRENTSCHOOL2 = CStr(lvalue)
						Else
							Me.CURRENTSCHOOL2 = CStr(lvalue)
						End If
					End If
				End If
			End If

			guidVal = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CURRENTENROLLMENTID3", guidVal) = True Then
				Me.CURRENTENROLLMENTID3 = New Guid?(guidVal)
			End If
			lvalue = Nothing
			dffv = Nothing
			If dfi.TryGetValue("CURRENTSCHOOL3", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						If TypeOf lvalue Is String Then
							Me.CURRENTSCHOOL3 = CStr(lvalue)
						Else
							Me.CURRENTSCHOOL3 = CStr(lvalue)
						End If
					End If
				End If
			End If


			lvalue = Nothing
			dffv = Nothing
			If dfi.TryGetValue("LOYALDONORCONSTITUENCYTEXT", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						If TypeOf lvalue Is String Then
							Me.LOYALDONORCONSTITUENCYTEXT = CStr(lvalue)
						Else
							Me.LOYALDONORCONSTITUENCYTEXT = CStr(lvalue)
						End If
					End If
				End If
			End If


			lvalue = Nothing
			dffv = Nothing
			If dfi.TryGetValue("MAJORDONORCONSTITUENCYTEXT", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						If TypeOf lvalue Is String Then
							Me.MAJORDONORCONSTITUENCYTEXT = CStr(lvalue)
						Else
							Me.MAJORDONORCONSTITUENCYTEXT = CStr(lvalue)
						End If
					End If
				End If
			End If


			lvalue = Nothing
			dffv = Nothing
			If dfi.TryGetValue("STUDENTRELATIONCONSTITUENCYTEXT", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						If TypeOf lvalue Is String Then
							Me.STUDENTRELATIONCONSTITUENCYTEXT = CStr(lvalue)
						Else
							Me.STUDENTRELATIONCONSTITUENCYTEXT = CStr(lvalue)
						End If
					End If
				End If
			End If
			boolvalue = False
			If dfi.TryGetValueForPropertyAssignment("PHONEISCONFIDENTIAL", boolvalue) = True Then
				Me.PHONEISCONFIDENTIAL = New Boolean?(boolvalue)
			End If
			boolvalue = False
			If dfi.TryGetValueForPropertyAssignment("ADDRESSISCONFIDENTIAL", boolvalue) = True Then
				Me.ADDRESSISCONFIDENTIAL = New Boolean?(boolvalue)
			End If

			lvalue = Nothing
			dffv = Nothing
			' Collection blocks differ from scalar ones. Once the field yields an Items value, the
			' whole array is rebuilt from the new rows and replaces the old one, so rows from an
			' earlier load are never merged with new ones.
			If dfi.TryGetValue("CONSTITUENCIESDISPLAYORDER", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						' Late-bound member access on Object, which compiles only because Option
						' Strict is not On. A value with no Items member throws
						' MissingMemberException at run time instead of being skipped, and every
						' property set by earlier blocks stays set when SetValues exits this way.
						lvalue = lvalue.Items
						' When Items is Nothing the block stops here, and
						' CONSTITUENCIESDISPLAYORDER keeps whatever it held before, which is
						' Nothing on a new instance.
						If lvalue IsNot Nothing Then
							Dim genericList As New List(Of CONSTITUENCIESDISPLAYORDER_DATAITEM)
							' Every element must be a DataFormItem. The loop's cast throws
							' InvalidCastException on the first element of another type, and the
							' rows already built for this list are discarded with it.
							For Each dfiCoersedTypeOf As DataFormItem In CType(lvalue, System.Collections.IEnumerable)
								' Each element gets a new row object, so each row's SetValues
								' starts from all-Nothing properties. A field absent from one row
								' leaves only that row's property Nothing and never carries a
								' value over from the previous row. Fields other than ID,
								' DESCRIPTION, SEQUENCE and ISSYSTEM are not read.
								Dim _item As New CONSTITUENCIESDISPLAYORDER_DATAITEM
								_item.SetValues(dfiCoersedTypeOf)
								genericList.Add(_item)
							Next
							' The array keeps the order in which Items returned the rows, and
							' nothing here sorts by SEQUENCE. An Items collection with no elements
							' yields an empty array, not Nothing.
							lvalue = genericList.ToArray
							Me.CONSTITUENCIESDISPLAYORDER = CType(lvalue, CONSTITUENCIESDISPLAYORDER_DATAITEM())
						End If
					End If
				End If
			End If

			' The byte is reset to zero before the lookup. SPONSORTYPECODE stays Nothing unless
			' the lookup succeeds.
			bytevalue = CType(0, Byte)
			If dfi.TryGetValueForPropertyAssignment("SPONSORTYPECODE", bytevalue) = True Then
				Me.SPONSORTYPECODE = New Byte?(bytevalue)
			End If

			str = Nothing
			If dfi.TryGetValueForPropertyAssignment("LIFECYCLESTAGE", str) = True Then
				Me.LIFECYCLESTAGE = str
			End If

			' Whatever Nullable the lookup returns, including one with no value, is stored as is;
			' the CType does not change it.
			dateval = Nothing
			If dfi.TryGetValueForPropertyAssignment("LIFECYCLESTAGEASOF", dateval) = True Then
				Me.LIFECYCLESTAGEASOF = CType(dateval, Nullable(Of DateTime))
			End If

			str = Nothing
			If dfi.TryGetValueForPropertyAssignment("PLANNEDGIVERSTAGE", str) = True Then
				Me.PLANNEDGIVERSTAGE = str
			End If

			dateval = Nothing
			If dfi.TryGetValueForPropertyAssignment("PLANNEDGIVERSTAGEASOF", dateval) = True Then
				Me.PLANNEDGIVERSTAGEASOF = CType(dateval, Nullable(Of DateTime))
			End If

			lvalue = Nothing
			dffv = Nothing
			If dfi.TryGetValue("DONORSTATECODE", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						If TypeOf lvalue Is String Then
							Me.DONORSTATECODE = New Integer?(DataListUtility.DataListStringValueToInt(CStr(lvalue)))
						Else
							Me.DONORSTATECODE = CType(lvalue, Integer?)
						End If
					End If
				End If
			End If
			str = Nothing
			If dfi.TryGetValueForPropertyAssignment("DONORSTATE", str) = True Then
				Me.DONORSTATE = str
			End If

			dateval = Nothing
			' Uses the same nullable DateTime lookup as the stage dates. The value is stored as
			' the lookup gives it, with no time-zone conversion or date arithmetic here.
			If dfi.TryGetValueForPropertyAssignment("LASTREVENUEDATE", dateval) = True Then
				Me.LASTREVENUEDATE = CType(dateval, Nullable(Of DateTime))
			End If

			guidVal = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESSID", guidVal) = True Then
				Me.ADDRESSID = New Guid?(guidVal)
			End If
			guidVal = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PHONENUMBERID", guidVal) = True Then
				Me.PHONENUMBERID = New Guid?(guidVal)
			End If
			guidVal = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSID", guidVal) = True Then
				Me.EMAILADDRESSID = New Guid?(guidVal)
			End If
			guidVal = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("TOPPARENTID", guidVal) = True Then
				Me.TOPPARENTID = New Guid?(guidVal)
			End If


			lvalue = Nothing
			dffv = Nothing
			If dfi.TryGetValue("TOPPARENT", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						If TypeOf lvalue Is String Then
							Me.TOPPARENT = CStr(lvalue)
						Else
							Me.TOPPARENT = CStr(lvalue)
						End If
					End If
				End If
			End If

			' Same late-bound Items read and DataFormItem cast as CONSTITUENCIESDISPLAYORDER, with
			' the same run-time failures.
			lvalue = Nothing
			dffv = Nothing
			If dfi.TryGetValue("USERDEFINEDCONSTITUENCIES", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						lvalue = lvalue.Items
						If lvalue IsNot Nothing Then
							Dim genericList As New List(Of USERDEFINEDCONSTITUENCIES_DATAITEM)
							' Each nested item becomes a USERDEFINEDCONSTITUENCIES_DATAITEM. That
							' type reads only DESCRIPTION and SEQUENCE, so any other field in a
							' nested row is ignored.
							For Each dfiCoersedTypeOf As DataFormItem In CType(lvalue, System.Collections.IEnumerable)
								Dim _item As New USERDEFINEDCONSTITUENCIES_DATAITEM
								_item.SetValues(dfiCoersedTypeOf)
								genericList.Add(_item)
							Next
							lvalue = genericList.ToArray
							' A new array is assigned on each load, so code that kept the previous
							' USERDEFINEDCONSTITUENCIES array still holds the old rows, unchanged.
							Me.USERDEFINEDCONSTITUENCIES = CType(lvalue, USERDEFINEDCONSTITUENCIES_DATAITEM())
						End If
					End If
				End If
			End If

			lvalue = Nothing
			dffv = Nothing
			If dfi.TryGetValue("STUDENTRELATIONCONSTITUENCIES", dffv) = True Then
				If dffv IsNot Nothing Then
					lvalue = dffv.Value
					If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
						lvalue = lvalue.Items
						If lvalue IsNot Nothing Then
							Dim genericList As New List(Of STUDENTRELATIONCONSTITUENCIES_DATAITEM)
							' Each nested item becomes a STUDENTRELATIONCONSTITUENCIES_DATAITEM
							' that reads only DESCRIPTION and SEQUENCE, so other fields in these
							' rows are ignored as well.
							For Each dfiCoersedTypeOf As DataFormItem In CType(lvalue, System.Collections.IEnumerable)
								Dim _item As New STUDENTRELATIONCONSTITUENCIES_DATAITEM
								_item.SetValues(dfiCoersedTypeOf)
								genericList.Add(_item)
							Next
							lvalue = genericList.ToArray
							Me.STUDENTRELATIONCONSTITUENCIES = CType(lvalue, STUDENTRELATIONCONSTITUENCIES_DATAITEM())
						End If
					End If
				End If
			End If
			boolvalue = False
			' Read after all three collections. If any collection block above throws, this flag is
			' not updated and keeps its previous value, which is Nothing on a new instance.
			If dfi.TryGetValueForPropertyAssignment("USER_GRANTED_CONSTITPERSONALINFO_EDIT", boolvalue) = True Then
				Me.USER_GRANTED_CONSTITPERSONALINFO_EDIT = New Boolean?(boolvalue)
			End If
		End Sub

		''' <summary>
		''' This passes straight through to SetValues, so the same merge rule applies: properties
		''' absent from dataFormItem keep their current values.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			SetValues(dataFormItem)
		End Sub


#Region "Nested Classes for Collections, Grids and Repeating Areas"

		''' <summary>
		''' One row of the ordered constituency list, holding ID, DESCRIPTION, SEQUENCE and
		''' ISSYSTEM, read from a nested DataFormItem of the reply.
		''' </summary>
		Public NotInheritable Class CONSTITUENCIESDISPLAYORDER_DATAITEM

			''' <summary>
			''' Creates an empty row with all four properties Nothing, which the outer SetValues
			''' fills straight after.
			''' </summary>
			Public Sub New()
				MyBase.New()
			End Sub

			''' <summary>
			''' Duplicate IDs across rows are all kept, because the outer loop adds every row it
			''' builds without comparing IDs.
			''' </summary>
			Public Property ID As Guid?
			Public Property DESCRIPTION As String
			Public Property SEQUENCE As Integer?
			Public Property ISSYSTEM As Boolean?

			''' <summary>
			''' The outer SetValues calls this on a newly built row, so a field the nested item
			''' lacks leaves that property Nothing. The same typed and untyped lookup patterns as in
			''' the outer method apply.
			''' </summary>
			Friend Sub SetValues(ByVal dfi As DataFormItem)

				Dim lvalue As Object = Nothing
				Dim dffv As DataFormFieldValue = Nothing
				Dim str As String = Nothing

				'mapped fields

				Dim guidVal As Guid
				Dim boolvalue As Boolean = False

				guidVal = Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("ID", guidVal) = True Then
					Me.ID = New Guid?(guidVal)
				End If

				str = Nothing
				If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", str) = True Then
					Me.DESCRIPTION = str
				End If

				lvalue = Nothing
				dffv = Nothing
				' SEQUENCE holds only what the reply sent. A string is converted by
				' DataListStringValueToInt, and any other value by CType, which throws if it
				' cannot become an Integer.
				If dfi.TryGetValue("SEQUENCE", dffv) = True Then
					If dffv IsNot Nothing Then
						lvalue = dffv.Value
						If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
							If TypeOf lvalue Is String Then
								Me.SEQUENCE = New Integer?(DataListUtility.DataListStringValueToInt(CStr(lvalue)))
							Else
								Me.SEQUENCE = CType(lvalue, Integer?)
							End If
						End If
					End If
				End If
				' ISSYSTEM is stored as loaded and is not used here to filter or reorder rows, so
				' system and non-system rows share one array.
				boolvalue = False
				If dfi.TryGetValueForPropertyAssignment("ISSYSTEM", boolvalue) = True Then
					Me.ISSYSTEM = New Boolean?(boolvalue)
				End If
			End Sub

			''' <summary>
			''' Writes back under the same field names SetValues reads, so a row that is loaded and
			''' then rebuilt keeps its keys.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As DataFormItem
				' Builds a new item on every call and reads the row's properties without changing
				' them. Repeated calls therefore give separate items with the same content.
				Dim dataFormItem As DataFormItem = New DataFormItem()

				Dim lvalue As Object = Nothing

				'mapped fields
				lvalue = Me.ID
				' Assigning a Nullable with no value to Object gives Nothing, not a boxed empty
				' Nullable. Unset properties therefore reach SetValueIfNotNull as Nothing.
				dataFormItem.SetValueIfNotNull("ID", lvalue)

				' A String is already a reference, so DESCRIPTION goes to SetValueIfNotNull
				' unchanged, and Nothing goes as Nothing.
				lvalue = Me.DESCRIPTION
				dataFormItem.SetValueIfNotNull("DESCRIPTION", lvalue)

				' A Nullable that has a value boxes as its underlying type. SEQUENCE = 3 therefore
				' reaches SetValueIfNotNull as a boxed Integer 3, not as a boxed Integer?.
				lvalue = Me.SEQUENCE
				dataFormItem.SetValueIfNotNull("SEQUENCE", lvalue)

				lvalue = Me.ISSYSTEM
				dataFormItem.SetValueIfNotNull("ISSYSTEM", lvalue)

				' The caller gets the only reference to the new item, and this row keeps none.
				Return dataFormItem

			End Function
		End Class

		''' <summary>
		''' One user-defined constituency row holding only DESCRIPTION and SEQUENCE. The save
		''' builder writes the same two fields.
		''' </summary>
		Public NotInheritable Class USERDEFINEDCONSTITUENCIES_DATAITEM

			Public Sub New()
				MyBase.New()
			End Sub

			Public Property DESCRIPTION As String
			Public Property SEQUENCE As Integer?

			''' <summary>
			''' Each scratch variable here serves one lookup, so no reset is needed between blocks.
			''' A new field that reused str or lvalue would need the reset that the larger SetValues
			''' performs.
			''' </summary>
			Friend Sub SetValues(ByVal dfi As DataFormItem)

				Dim lvalue As Object = Nothing
				Dim dffv As DataFormFieldValue = Nothing

				'mapped fields
				Dim str As String = Nothing
				If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", str) = True Then
					Me.DESCRIPTION = str
				End If

				lvalue = Nothing
				dffv = Nothing
				If dfi.TryGetValue("SEQUENCE", dffv) = True Then
					If dffv IsNot Nothing Then
						lvalue = dffv.Value
						If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
							If TypeOf lvalue Is String Then
								Me.SEQUENCE = New Integer?(DataListUtility.DataListStringValueToInt(CStr(lvalue)))
							Else
								Me.SEQUENCE = CType(lvalue, Integer?)
							End If
						End If
					End If
				End If
			End Sub

			''' <summary>
			''' Writes only the two fields this class holds, under the names its SetValues reads. A
			''' row that is loaded and rebuilt keeps DESCRIPTION and SEQUENCE and nothing else.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As DataFormItem
				Dim dataFormItem As DataFormItem = New DataFormItem()

				Dim lvalue As Object = Nothing

				'mapped fields
				lvalue = Me.DESCRIPTION
				dataFormItem.SetValueIfNotNull("DESCRIPTION", lvalue)

				lvalue = Me.SEQUENCE
				dataFormItem.SetValueIfNotNull("SEQUENCE", lvalue)

				Return dataFormItem

			End Function
		End Class

		''' <summary>
		''' Same two-field shape as USERDEFINEDCONSTITUENCIES_DATAITEM, used for
		''' STUDENTRELATIONCONSTITUENCIES rows.
		''' </summary>
		Public NotInheritable Class STUDENTRELATIONCONSTITUENCIES_DATAITEM

			''' <summary>
			''' Creates an empty row with DESCRIPTION and SEQUENCE set to Nothing, for the outer
			''' SetValues to fill.
			''' </summary>
			Public Sub New()
				MyBase.New()
			End Sub

			Public Property DESCRIPTION As String
			Public Property SEQUENCE As Integer?

			''' <summary>
			''' This code matches USERDEFINEDCONSTITUENCIES_DATAITEM.SetValues line for line but is
			''' a separate copy. A change to one class's field handling must also be made in the
			''' other to keep them alike.
			''' </summary>
			Friend Sub SetValues(ByVal dfi As DataFormItem)

				Dim lvalue As Object = Nothing
				Dim dffv As DataFormFieldValue = Nothing

				'mapped fields
				Dim str As String = Nothing
				If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", str) = True Then
					Me.DESCRIPTION = str
				End If

				lvalue = Nothing
				dffv = Nothing
				If dfi.TryGetValue("SEQUENCE", dffv) = True Then
					If dffv IsNot Nothing Then
						lvalue = dffv.Value
						If lvalue IsNot Nothing AndAlso lvalue IsNot DBNull.Value Then
							If TypeOf lvalue Is String Then
								Me.SEQUENCE = New Integer?(DataListUtility.DataListStringValueToInt(CStr(lvalue)))
							Else
								Me.SEQUENCE = CType(lvalue, Integer?)
							End If
						End If
					End If
				End If
			End Sub

			''' <summary>
			''' Like the other row builders, it returns a new DataFormItem on each call and writes
			''' DESCRIPTION and then SEQUENCE under the names SetValues reads.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As DataFormItem
				Dim dataFormItem As DataFormItem = New DataFormItem()

				Dim lvalue As Object = Nothing

				'mapped fields
				lvalue = Me.DESCRIPTION
				dataFormItem.SetValueIfNotNull("DESCRIPTION", lvalue)

				lvalue = Me.SEQUENCE
				dataFormItem.SetValueIfNotNull("SEQUENCE", lvalue)

				Return dataFormItem

			End Function
		End Class


#End Region


	End Class


End Namespace
