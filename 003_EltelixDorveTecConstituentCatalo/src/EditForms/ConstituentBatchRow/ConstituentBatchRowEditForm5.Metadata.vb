Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.ConstituentBatchRow

	''' <summary>
	''' Holds one batch row of the constituent form as typed properties. SetValues reads a
	''' DataFormItem into them and BuildDataFormItemForSave writes them back, using field keys that
	''' match the property names. Loading only overwrites fields the item carries, so it merges into
	''' whatever the instance already holds.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class ConstituentBatchRowEditForm5Data

	Inherits Eltelix.DorveTec.WebAPI.EditFormData
		''' <summary>
		''' Sent to the server as these integer codes. Both gender enums share the same 0 to 2
		''' values, and 0 is what a row saves when no gender is set.
		''' </summary>
		Public Enum GENDERCODEVALUES As Integer
			Unknown = 0
			Male = 1
			Female = 2
		End Enum

		''' <summary>
		''' 0 is the default for a new instance, so a row is saved as Individual unless another
		''' value is set.
		''' </summary>
		Public Enum ISORGANIZATIONVALUES As Integer
			Individual = 0
			Organization = 1
			Household = 2
			Constituent_Group = 3
		End Enum

		''' <summary>
		''' The codes are stored as integers and read back through a Byte, so any added member must
		''' stay within 0 to 255.
		''' </summary>
		Public Enum EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES As Integer
			None = 0
			Currently_Attending = 1
			Incomplete = 2
			Graduated = 3
		End Enum

		''' <summary>
		''' A separate enum from GENDERCODEVALUES even though the codes match, so values need a
		''' conversion to move between the two properties.
		''' </summary>
		Public Enum SPOUSE_GENDERCODEVALUES As Integer
			Unknown = 0
			Male = 1
			Female = 2
		End Enum

		''' <summary>
		''' Every string, Guid, integer, Boolean and array starts as Nothing, and every enum at its
		''' 0 member. An untouched instance saves only the enums plus whatever ToStorageString gives
		''' for the unset date fields.
		''' </summary>
		Public Sub New()
			MyBase.New(Nothing)
		End Sub

		''' <summary>
		''' The record ID is taken from the request even when the reply is empty. A Nothing reply or
		''' DataFormItem leaves all properties at their defaults, but request itself must not be
		''' Nothing.
		''' </summary>
		Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
			MyBase.New(request.RecordID)
			If (Not reply Is Nothing AndAlso Not reply.DataFormItem Is Nothing) Then
				Me.SetValues(reply.DataFormItem)
			End If
		End Sub

		''' <summary>
		''' Passing Nothing gives an instance with default values and no error.
		''' </summary>
		Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			If (Not dfi Is Nothing) Then
				Me.SetValues(dfi)
			End If
		End Sub

		''' <summary>
		''' Hands the XML string to the inherited overload, which has no null guard in this class.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		' ISORGANIZATION; Type = ConstituentBatchRowEditForm5Data.ISORGANIZATIONVALUES

        Public Property ISORGANIZATION As ConstituentBatchRowEditForm5Data.ISORGANIZATIONVALUES

		' KEYNAME; Type = System.String

        Public Property KEYNAME As System.String

		' FIRSTNAME; Type = System.String

        Public Property FIRSTNAME As System.String

		' MIDDLENAME; Type = System.String

        Public Property MIDDLENAME As System.String

		' MAIDENNAME; Type = System.String

        Public Property MAIDENNAME As System.String

		' NICKNAME; Type = System.String

        Public Property NICKNAME As System.String

		' TITLECODEID; Type = System.Nullable(Of System.Guid)

        Public Property TITLECODEID As System.Nullable(Of System.Guid)

		' SUFFIXCODEID; Type = System.Nullable(Of System.Guid)

        Public Property SUFFIXCODEID As System.Nullable(Of System.Guid)

		' BIRTHDATE; Type = FuzzyDate

        Public Property BIRTHDATE As FuzzyDate

		' GENDERCODE; Type = ConstituentBatchRowEditForm5Data.GENDERCODEVALUES

        Public Property GENDERCODE As ConstituentBatchRowEditForm5Data.GENDERCODEVALUES

		' WEBADDRESS; Type = System.String

        Public Property WEBADDRESS As System.String

		' INDUSTRYCODEID; Type = System.Nullable(Of System.Guid)

        Public Property INDUSTRYCODEID As System.Nullable(Of System.Guid)

		' PARENTCORPID; Type = System.Nullable(Of System.Guid)

        Public Property PARENTCORPID As System.Nullable(Of System.Guid)

		' NUMEMPLOYEES; Type = System.Nullable(Of System.Int32)

        Public Property NUMEMPLOYEES As System.Nullable(Of System.Int32)

		' NUMSUBSIDIARIES; Type = System.Nullable(Of System.Int32)

        Public Property NUMSUBSIDIARIES As System.Nullable(Of System.Int32)

		' ADDRESS_ADDRESSTYPECODEID; Type = System.Nullable(Of System.Guid)

        Public Property ADDRESS_ADDRESSTYPECODEID As System.Nullable(Of System.Guid)

		' ADDRESS_COUNTRYID; Type = System.Nullable(Of System.Guid)

        Public Property ADDRESS_COUNTRYID As System.Nullable(Of System.Guid)

		' ADDRESS_ADDRESSBLOCK; Type = System.String

        Public Property ADDRESS_ADDRESSBLOCK As System.String

		' ADDRESS_CITY; Type = System.String

        Public Property ADDRESS_CITY As System.String

		' ADDRESS_STATEID; Type = System.Nullable(Of System.Guid)

        Public Property ADDRESS_STATEID As System.Nullable(Of System.Guid)

		' ADDRESS_POSTCODE; Type = System.String

        Public Property ADDRESS_POSTCODE As System.String

		' ADDRESS_DONOTMAIL; Type = System.Nullable(Of System.Boolean)

        Public Property ADDRESS_DONOTMAIL As System.Nullable(Of System.Boolean)

		' ADDRESS_COUNTYCODEID; Type = System.Nullable(Of System.Guid)

        Public Property ADDRESS_COUNTYCODEID As System.Nullable(Of System.Guid)

		' ADDRESS_OMITFROMVALIDATION; Type = System.Nullable(Of System.Boolean)

        Public Property ADDRESS_OMITFROMVALIDATION As System.Nullable(Of System.Boolean)

		' ADDRESS_CONGRESSIONALDISTRICTCODEID; Type = System.Nullable(Of System.Guid)

        Public Property ADDRESS_CONGRESSIONALDISTRICTCODEID As System.Nullable(Of System.Guid)

		' ADDRESS_STATEHOUSEDISTRICTCODEID; Type = System.Nullable(Of System.Guid)

        Public Property ADDRESS_STATEHOUSEDISTRICTCODEID As System.Nullable(Of System.Guid)

		' ADDRESS_STATESENATEDISTRICTCODEID; Type = System.Nullable(Of System.Guid)

        Public Property ADDRESS_STATESENATEDISTRICTCODEID As System.Nullable(Of System.Guid)

		' ADDRESS_LOCALPRECINCTCODEID; Type = System.Nullable(Of System.Guid)

        Public Property ADDRESS_LOCALPRECINCTCODEID As System.Nullable(Of System.Guid)

		' ADDRESS_INFOSOURCECODEID; Type = System.Nullable(Of System.Guid)

        Public Property ADDRESS_INFOSOURCECODEID As System.Nullable(Of System.Guid)

		' ADDRESS_REGIONCODEID; Type = System.Nullable(Of System.Guid)

        Public Property ADDRESS_REGIONCODEID As System.Nullable(Of System.Guid)

		' ADDRESS_LASTVALIDATIONATTEMPTDATE; Type = System.Nullable(Of System.DateTime)

        Public Property ADDRESS_LASTVALIDATIONATTEMPTDATE As System.Nullable(Of System.DateTime)

		' ADDRESS_VALIDATIONMESSAGE; Type = System.String

        Public Property ADDRESS_VALIDATIONMESSAGE As System.String

		' ADDRESS_CERTIFICATIONDATA; Type = System.Nullable(Of System.Int32)

        Public Property ADDRESS_CERTIFICATIONDATA As System.Nullable(Of System.Int32)

		' PHONES; Type = ConstituentBatchRowEditForm5Data.PHONES_DATAITEM()

        Public PHONES As ConstituentBatchRowEditForm5Data.PHONES_DATAITEM()

		' EMAILADDRESS_EMAILADDRESSTYPECODEID; Type = System.Nullable(Of System.Guid)

        Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID As System.Nullable(Of System.Guid)

		' EMAILADDRESS_EMAILADDRESS; Type = System.String

        Public Property EMAILADDRESS_EMAILADDRESS As System.String

		' CUSTOMIDENTIFIER; Type = System.String

        Public Property CUSTOMIDENTIFIER As System.String

		' SEQUENCE; Type = System.Nullable(Of System.Int32)

        Public Property SEQUENCE As System.Nullable(Of System.Int32)

		' ADDRESS_CART; Type = System.String

        Public Property ADDRESS_CART As System.String

		' ADDRESS_DPC; Type = System.String

        Public Property ADDRESS_DPC As System.String

		' ADDRESS_LOT; Type = System.String

        Public Property ADDRESS_LOT As System.String

		' ADDRESS_STARTDATE; Type = MonthDay

        Public Property ADDRESS_STARTDATE As MonthDay

		' ADDRESS_ENDDATE; Type = MonthDay

        Public Property ADDRESS_ENDDATE As MonthDay

		' PRIMARYADDRESSEE_NAMEFORMATTYPECODEID; Type = System.Nullable(Of System.Guid)

        Public Property PRIMARYADDRESSEE_NAMEFORMATTYPECODEID As System.Nullable(Of System.Guid)

		' PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID; Type = System.Nullable(Of System.Guid)

        Public Property PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID As System.Nullable(Of System.Guid)

		' PRIMARYSALUTATION_NAMEFORMATTYPECODEID; Type = System.Nullable(Of System.Guid)

        Public Property PRIMARYSALUTATION_NAMEFORMATTYPECODEID As System.Nullable(Of System.Guid)

		' PRIMARYSALUTATION_NAMEFORMATFUNCTIONID; Type = System.Nullable(Of System.Guid)

        Public Property PRIMARYSALUTATION_NAMEFORMATFUNCTIONID As System.Nullable(Of System.Guid)

		' ISDECEASED; Type = System.Nullable(Of System.Boolean)

        Public Property ISDECEASED As System.Nullable(Of System.Boolean)

		' DECEASEDDATE; Type = FuzzyDate

        Public Property DECEASEDDATE As FuzzyDate

		' EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID; Type = System.Nullable(Of System.Guid)

        Public Property EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID As System.Nullable(Of System.Guid)

		' EDUCATIONALHISTORY_ISPRIMARYRECORD; Type = System.Nullable(Of System.Boolean)

        Public Property EDUCATIONALHISTORY_ISPRIMARYRECORD As System.Nullable(Of System.Boolean)

		' EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE; Type = ConstituentBatchRowEditForm5Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES

        Public Property EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE As ConstituentBatchRowEditForm5Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES

		' EDUCATIONALHISTORY_CLASSOF; Type = System.Nullable(Of System.Int32)

        Public Property EDUCATIONALHISTORY_CLASSOF As System.Nullable(Of System.Int32)

		' EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID; Type = System.Nullable(Of System.Guid)

        Public Property EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID As System.Nullable(Of System.Guid)

		' EDUCATIONALHISTORY_STARTDATE; Type = FuzzyDate

        Public Property EDUCATIONALHISTORY_STARTDATE As FuzzyDate

		' SPOUSEID; Type = System.Nullable(Of System.Guid)

        Public Property SPOUSEID As System.Nullable(Of System.Guid)

		' SPOUSE_RELATIONSHIPTYPECODEID; Type = System.Nullable(Of System.Guid)

        Public Property SPOUSE_RELATIONSHIPTYPECODEID As System.Nullable(Of System.Guid)

		' SPOUSE_RECIPROCALTYPECODEID; Type = System.Nullable(Of System.Guid)

        Public Property SPOUSE_RECIPROCALTYPECODEID As System.Nullable(Of System.Guid)

		' SPOUSE_KEYNAME; Type = System.String

        Public Property SPOUSE_KEYNAME As System.String

		' SPOUSE_FIRSTNAME; Type = System.String

        Public Property SPOUSE_FIRSTNAME As System.String

		' SPOUSE_MIDDLENAME; Type = System.String

        Public Property SPOUSE_MIDDLENAME As System.String

		' SPOUSE_MAIDENNAME; Type = System.String

        Public Property SPOUSE_MAIDENNAME As System.String

		' SPOUSE_NICKNAME; Type = System.String

        Public Property SPOUSE_NICKNAME As System.String

		' SPOUSE_TITLECODEID; Type = System.Nullable(Of System.Guid)

        Public Property SPOUSE_TITLECODEID As System.Nullable(Of System.Guid)

		' SPOUSE_SUFFIXCODEID; Type = System.Nullable(Of System.Guid)

        Public Property SPOUSE_SUFFIXCODEID As System.Nullable(Of System.Guid)

		' SPOUSE_GENDERCODE; Type = ConstituentBatchRowEditForm5Data.SPOUSE_GENDERCODEVALUES

        Public Property SPOUSE_GENDERCODE As ConstituentBatchRowEditForm5Data.SPOUSE_GENDERCODEVALUES

		' SPOUSE_BIRTHDATE; Type = FuzzyDate

        Public Property SPOUSE_BIRTHDATE As FuzzyDate

		' SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID; Type = System.Nullable(Of System.Guid)

        Public Property SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID As System.Nullable(Of System.Guid)

		' SPOUSE_EMAILADDRESS_EMAILADDRESS; Type = System.String

        Public Property SPOUSE_EMAILADDRESS_EMAILADDRESS As System.String

		' SPOUSE_COPY_ADDRESS; Type = System.Nullable(Of System.Boolean)

        Public Property SPOUSE_COPY_ADDRESS As System.Nullable(Of System.Boolean)

		' SPOUSE_COPY_PHONENUMBER; Type = System.Nullable(Of System.Boolean)

        Public Property SPOUSE_COPY_PHONENUMBER As System.Nullable(Of System.Boolean)

		' SPOUSE_COPY_EMAILADDRESS; Type = System.Nullable(Of System.Boolean)

        Public Property SPOUSE_COPY_EMAILADDRESS As System.Nullable(Of System.Boolean)

		' PRIMARYBUSINESSID; Type = System.Nullable(Of System.Guid)

        Public Property PRIMARYBUSINESSID As System.Nullable(Of System.Guid)

		' PRIMARYBUSINESS_RELATIONSHIPTYPECODEID; Type = System.Nullable(Of System.Guid)

        Public Property PRIMARYBUSINESS_RELATIONSHIPTYPECODEID As System.Nullable(Of System.Guid)

		' PRIMARYBUSINESS_RECIPROCALTYPECODEID; Type = System.Nullable(Of System.Guid)

        Public Property PRIMARYBUSINESS_RECIPROCALTYPECODEID As System.Nullable(Of System.Guid)

		' PRIMARYBUSINESS_KEYNAME; Type = System.String

        Public Property PRIMARYBUSINESS_KEYNAME As System.String

		' PRIMARYBUSINESS_PHONE_PHONETYPECODEID; Type = System.Nullable(Of System.Guid)

        Public Property PRIMARYBUSINESS_PHONE_PHONETYPECODEID As System.Nullable(Of System.Guid)

		' PRIMARYBUSINESS_PHONE_NUMBER; Type = System.String

        Public Property PRIMARYBUSINESS_PHONE_NUMBER As System.String

		' PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID; Type = System.Nullable(Of System.Guid)

        Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID As System.Nullable(Of System.Guid)

		' PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS; Type = System.String

        Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS As System.String

		' PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID; Type = System.Nullable(Of System.Guid)

        Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID As System.Nullable(Of System.Guid)

		' PRIMARYBUSINESS_ADDRESS_COUNTRYID; Type = System.Nullable(Of System.Guid)

        Public Property PRIMARYBUSINESS_ADDRESS_COUNTRYID As System.Nullable(Of System.Guid)

		' PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK; Type = System.String

        Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK As System.String

		' PRIMARYBUSINESS_ADDRESS_CITY; Type = System.String

        Public Property PRIMARYBUSINESS_ADDRESS_CITY As System.String

		' PRIMARYBUSINESS_ADDRESS_STATEID; Type = System.Nullable(Of System.Guid)

        Public Property PRIMARYBUSINESS_ADDRESS_STATEID As System.Nullable(Of System.Guid)

		' PRIMARYBUSINESS_ADDRESS_POSTCODE; Type = System.String

        Public Property PRIMARYBUSINESS_ADDRESS_POSTCODE As System.String

		' PRIMARYBUSINESS_ADDRESS_CART; Type = System.String

        Public Property PRIMARYBUSINESS_ADDRESS_CART As System.String

		' PRIMARYBUSINESS_ADDRESS_DPC; Type = System.String

        Public Property PRIMARYBUSINESS_ADDRESS_DPC As System.String

		' PRIMARYBUSINESS_ADDRESS_LOT; Type = System.String

        Public Property PRIMARYBUSINESS_ADDRESS_LOT As System.String

		' PRIMARYBUSINESS_ADDRESS_DONOTMAIL; Type = System.Nullable(Of System.Boolean)

        Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAIL As System.Nullable(Of System.Boolean)

		' PRIMARYBUSINESS_INDUSTRYCODEID; Type = System.Nullable(Of System.Guid)

        Public Property PRIMARYBUSINESS_INDUSTRYCODEID As System.Nullable(Of System.Guid)

		' PRIMARYBUSINESS_NUMEMPLOYEES; Type = System.Nullable(Of System.Int32)

        Public Property PRIMARYBUSINESS_NUMEMPLOYEES As System.Nullable(Of System.Int32)

		' PRIMARYBUSINESS_NUMSUBSIDIARIES; Type = System.Nullable(Of System.Int32)

        Public Property PRIMARYBUSINESS_NUMSUBSIDIARIES As System.Nullable(Of System.Int32)

		' PRIMARYBUSINESS_WEBADDRESS; Type = System.String

        Public Property PRIMARYBUSINESS_WEBADDRESS As System.String

		' PRIMARYBUSINESS_PARENTCORPID; Type = System.Nullable(Of System.Guid)

        Public Property PRIMARYBUSINESS_PARENTCORPID As System.Nullable(Of System.Guid)

		' CONSTITUENCY; Type = ConstituentBatchRowEditForm5Data.CONSTITUENCY_DATAITEM()

        Public CONSTITUENCY As ConstituentBatchRowEditForm5Data.CONSTITUENCY_DATAITEM()

		' INTEREST; Type = ConstituentBatchRowEditForm5Data.INTEREST_DATAITEM()

        Public INTEREST As ConstituentBatchRowEditForm5Data.INTEREST_DATAITEM()

		' CONSTIT_SECURITY_ATTRIBUTEID; Type = System.Nullable(Of System.Guid)

        Public Property CONSTIT_SECURITY_ATTRIBUTEID As System.Nullable(Of System.Guid)

		' GROUPTYPEID; Type = System.Nullable(Of System.Guid)

        Public Property GROUPTYPEID As System.Nullable(Of System.Guid)

		' GROUPSTARTDATE; Type = System.Nullable(Of System.DateTime)

        Public Property GROUPSTARTDATE As System.Nullable(Of System.DateTime)

		' GROUPDESCRIPTION; Type = System.String

        Public Property GROUPDESCRIPTION As System.String

		' GROUPMEMBERS; Type = ConstituentBatchRowEditForm5Data.GROUPMEMBERS_DATAITEM()

        Public GROUPMEMBERS As ConstituentBatchRowEditForm5Data.GROUPMEMBERS_DATAITEM()

		' ADDRESS_DONOTMAILREASONCODEID; Type = System.Nullable(Of System.Guid)

        Public Property ADDRESS_DONOTMAILREASONCODEID As System.Nullable(Of System.Guid)

		' PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID; Type = System.Nullable(Of System.Guid)

        Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID As System.Nullable(Of System.Guid)

		' EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID; Type = System.Nullable(Of System.Guid)

        Public Property EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID As System.Nullable(Of System.Guid)

		' EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID; Type = System.Nullable(Of System.Guid)

        Public Property EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID As System.Nullable(Of System.Guid)

		' EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID; Type = System.Nullable(Of System.Guid)

        Public Property EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID As System.Nullable(Of System.Guid)

		' EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID; Type = System.Nullable(Of System.Guid)

        Public Property EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID As System.Nullable(Of System.Guid)

		' EDUCATIONALHISTORY_PREFERREDCLASSYEAR; Type = System.Nullable(Of System.Int32)

        Public Property EDUCATIONALHISTORY_PREFERREDCLASSYEAR As System.Nullable(Of System.Int32)

		' EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID; Type = System.Nullable(Of System.Guid)

        Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID As System.Nullable(Of System.Guid)

		' EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE; Type = FuzzyDate

        Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE As FuzzyDate

		' EDUCATIONALHISTORY_COMMENT; Type = System.String

        Public Property EDUCATIONALHISTORY_COMMENT As System.String

		' AFFILIATEDADDITIONALINFORMATION; Type = ConstituentBatchRowEditForm5Data.AFFILIATEDADDITIONALINFORMATION_DATAITEM()

        Public AFFILIATEDADDITIONALINFORMATION As ConstituentBatchRowEditForm5Data.AFFILIATEDADDITIONALINFORMATION_DATAITEM()

		' UNAFFILIATEDADDITIONALINFORMATION; Type = ConstituentBatchRowEditForm5Data.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM()

        Public UNAFFILIATEDADDITIONALINFORMATION As ConstituentBatchRowEditForm5Data.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM()

		' EDUCATIONALINVOLVEMENT; Type = ConstituentBatchRowEditForm5Data.EDUCATIONALINVOLVEMENT_DATAITEM()

        Public EDUCATIONALINVOLVEMENT As ConstituentBatchRowEditForm5Data.EDUCATIONALINVOLVEMENT_DATAITEM()

		' EDUCATIONALHISTORY_DATEGRADUATED; Type = FuzzyDate

        Public Property EDUCATIONALHISTORY_DATEGRADUATED As FuzzyDate

		' EDUCATIONALHISTORY_DATELEFT; Type = FuzzyDate

        Public Property EDUCATIONALHISTORY_DATELEFT As FuzzyDate

		' EDUCATIONALHISTORY_LEVELCODEID; Type = System.Nullable(Of System.Guid)

        Public Property EDUCATIONALHISTORY_LEVELCODEID As System.Nullable(Of System.Guid)

		' EDUCATIONALHISTORY_REASONCODEID; Type = System.Nullable(Of System.Guid)

        Public Property EDUCATIONALHISTORY_REASONCODEID As System.Nullable(Of System.Guid)

		' ALTERNATELOOKUPIDS; Type = ConstituentBatchRowEditForm5Data.ALTERNATELOOKUPIDS_DATAITEM()

        Public ALTERNATELOOKUPIDS As ConstituentBatchRowEditForm5Data.ALTERNATELOOKUPIDS_DATAITEM()

		' Gets the GUID ID for this data form instance

        Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
            Get
                ' Links this data to the form spec declared on ConstituentBatchRowEditForm5, so
                ' the server knows which edit form the values belong to.
                Return ConstituentBatchRowEditForm5.SpecId
            End Get
        End Property

		''' <summary>
		''' Copies the values from the current instance into a new DataFormItem object.
		''' </summary>
		Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			' Builds a new item on every call. Later changes to the returned item do not flow back
			' into this instance.
			Return Me.BuildDataFormItemForSave
		End Function

		''' <summary>
		''' Sets all the properties of the current instance based upon the values in the DataFormItem object.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			' Leaves any property untouched when its key is absent. Date, MonthDay, integer and
			' array fields are also left untouched when the value is Nothing or DBNull. Calling
			' this on a used instance therefore keeps old values for every field the new item
			' omits.
			Dim val As Object = Nothing
			Dim dff As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim guidValue As System.Guid
			Dim stringValue As String
			' A Byte, so it only fits enum codes 0 to 255. Every enum member here is 0 to 3, and
			' the result is narrowed implicitly into each enum type on assignment.
			Dim enumValue0 As Byte
			Dim booleanValue As Boolean

			' ISORGANIZATION; Type = ConstituentBatchRowEditForm5Data.ISORGANIZATIONVALUES
			enumValue0 = 0
			' The property is assigned only when the call returns True; otherwise it keeps its
			' current value. The enum code goes through the Byte above and is converted on
			' assignment.
			If (dfi.TryGetValueForPropertyAssignment("ISORGANIZATION", enumValue0) = True) Then
				Me.ISORGANIZATION = enumValue0
			End If

			' KEYNAME; Type = System.String
			stringValue = Nothing
			' Reset before each field so the ByRef variable starts from Nothing and not from the
			' previous string field.
			If (dfi.TryGetValueForPropertyAssignment("KEYNAME", stringValue) = True) Then
				Me.KEYNAME = stringValue
			End If

			' FIRSTNAME; Type = System.String
			stringValue = Nothing
			If (dfi.TryGetValueForPropertyAssignment("FIRSTNAME", stringValue) = True) Then
				Me.FIRSTNAME = stringValue
			End If

			' MIDDLENAME; Type = System.String
			stringValue = Nothing
			If (dfi.TryGetValueForPropertyAssignment("MIDDLENAME", stringValue) = True) Then
				Me.MIDDLENAME = stringValue
			End If

			' MAIDENNAME; Type = System.String
			stringValue = Nothing
			If (dfi.TryGetValueForPropertyAssignment("MAIDENNAME", stringValue) = True) Then
				Me.MAIDENNAME = stringValue
			End If

			' NICKNAME; Type = System.String
			stringValue = Nothing
			If (dfi.TryGetValueForPropertyAssignment("NICKNAME", stringValue) = True) Then
				Me.NICKNAME = stringValue
			End If

			' TITLECODEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			' Reset to Guid.Empty before each field so the ByRef variable never starts with the
			' previous Guid field's value. The property still changes only when the call returns
			' True.
			If (dfi.TryGetValueForPropertyAssignment("TITLECODEID", guidValue) = True) Then
				Me.TITLECODEID = guidValue
			End If

			' SUFFIXCODEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("SUFFIXCODEID", guidValue) = True) Then
				Me.SUFFIXCODEID = guidValue
			End If

			' BIRTHDATE; Type = FuzzyDate
			val = Nothing
			dff = Nothing
			' Date-like values arrive either as a string, from data-list style sources, or as a
			' boxed FuzzyDate. Any other boxed type makes the CType below throw
			' InvalidCastException.
			If (dfi.TryGetValue("BIRTHDATE", dff) = True) Then
				' The empty branches are intentional. A missing field value, Nothing or DBNull
				' keeps the current property value, so these paths never clear a date.
				If (dff Is Nothing) Then
				ElseIf (dff.Value Is Nothing OrElse dff.Value Is System.DBNull.Value) Then
				Else
					val = dff.Value
					If (Not val Is Nothing AndAlso Not val Is System.DBNull.Value) Then
						If (TypeOf (val) Is String) Then
						Me.BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(val, String))
						Else
						Me.BIRTHDATE = CType(val, FuzzyDate)
					End If
				End If
				End If
			End If

			' GENDERCODE; Type = ConstituentBatchRowEditForm5Data.GENDERCODEVALUES
			enumValue0 = 0
			If (dfi.TryGetValueForPropertyAssignment("GENDERCODE", enumValue0) = True) Then
				Me.GENDERCODE = enumValue0
			End If

			' WEBADDRESS; Type = System.String
			stringValue = Nothing
			If (dfi.TryGetValueForPropertyAssignment("WEBADDRESS", stringValue) = True) Then
				Me.WEBADDRESS = stringValue
			End If

			' INDUSTRYCODEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("INDUSTRYCODEID", guidValue) = True) Then
				Me.INDUSTRYCODEID = guidValue
			End If

			' PARENTCORPID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("PARENTCORPID", guidValue) = True) Then
				Me.PARENTCORPID = guidValue
			End If

			' NUMEMPLOYEES; Type = System.Nullable(Of System.Int32)
			val = Nothing
			dff = Nothing
			' Integers arrive either as a string, parsed by DataListUtility, or already boxed. A
			' boxed value of a type CType cannot convert to Nullable(Of Int32) throws
			' InvalidCastException.
			If (dfi.TryGetValue("NUMEMPLOYEES", dff) = True) Then
				If (dff Is Nothing) Then
				ElseIf (dff.Value Is Nothing OrElse dff.Value Is System.DBNull.Value) Then
				Else
					val = dff.Value
					If (Not val Is Nothing AndAlso Not val Is System.DBNull.Value) Then
						If (TypeOf (val) Is String) Then
						Me.NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(CType(val, String))
						Else
						Me.NUMEMPLOYEES = CType(val, System.Nullable(Of Int32))
					End If
				End If
				End If
			End If

			' NUMSUBSIDIARIES; Type = System.Nullable(Of System.Int32)
			val = Nothing
			dff = Nothing
			If (dfi.TryGetValue("NUMSUBSIDIARIES", dff) = True) Then
				If (dff Is Nothing) Then
				ElseIf (dff.Value Is Nothing OrElse dff.Value Is System.DBNull.Value) Then
				Else
					val = dff.Value
					If (Not val Is Nothing AndAlso Not val Is System.DBNull.Value) Then
						If (TypeOf (val) Is String) Then
						Me.NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(CType(val, String))
						Else
						Me.NUMSUBSIDIARIES = CType(val, System.Nullable(Of Int32))
					End If
				End If
				End If
			End If

			' ADDRESS_ADDRESSTYPECODEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSTYPECODEID", guidValue) = True) Then
				Me.ADDRESS_ADDRESSTYPECODEID = guidValue
			End If

			' ADDRESS_COUNTRYID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("ADDRESS_COUNTRYID", guidValue) = True) Then
				Me.ADDRESS_COUNTRYID = guidValue
			End If

			' ADDRESS_ADDRESSBLOCK; Type = System.String
			stringValue = Nothing
			If (dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSBLOCK", stringValue) = True) Then
				Me.ADDRESS_ADDRESSBLOCK = stringValue
			End If

			' ADDRESS_CITY; Type = System.String
			stringValue = Nothing
			If (dfi.TryGetValueForPropertyAssignment("ADDRESS_CITY", stringValue) = True) Then
				Me.ADDRESS_CITY = stringValue
			End If

			' ADDRESS_STATEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("ADDRESS_STATEID", guidValue) = True) Then
				Me.ADDRESS_STATEID = guidValue
			End If

			' ADDRESS_POSTCODE; Type = System.String
			stringValue = Nothing
			If (dfi.TryGetValueForPropertyAssignment("ADDRESS_POSTCODE", stringValue) = True) Then
				Me.ADDRESS_POSTCODE = stringValue
			End If

			' ADDRESS_DONOTMAIL; Type = System.Nullable(Of System.Boolean)
			booleanValue = False
			If (dfi.TryGetValueForPropertyAssignment("ADDRESS_DONOTMAIL", booleanValue) = True) Then
				Me.ADDRESS_DONOTMAIL = booleanValue
			End If

			' ADDRESS_COUNTYCODEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("ADDRESS_COUNTYCODEID", guidValue) = True) Then
				Me.ADDRESS_COUNTYCODEID = guidValue
			End If

			' ADDRESS_OMITFROMVALIDATION; Type = System.Nullable(Of System.Boolean)
			booleanValue = False
			If (dfi.TryGetValueForPropertyAssignment("ADDRESS_OMITFROMVALIDATION", booleanValue) = True) Then
				Me.ADDRESS_OMITFROMVALIDATION = booleanValue
			End If

			' ADDRESS_CONGRESSIONALDISTRICTCODEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("ADDRESS_CONGRESSIONALDISTRICTCODEID", guidValue) = True) Then
				Me.ADDRESS_CONGRESSIONALDISTRICTCODEID = guidValue
			End If

			' ADDRESS_STATEHOUSEDISTRICTCODEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("ADDRESS_STATEHOUSEDISTRICTCODEID", guidValue) = True) Then
				Me.ADDRESS_STATEHOUSEDISTRICTCODEID = guidValue
			End If

			' ADDRESS_STATESENATEDISTRICTCODEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("ADDRESS_STATESENATEDISTRICTCODEID", guidValue) = True) Then
				Me.ADDRESS_STATESENATEDISTRICTCODEID = guidValue
			End If

			' ADDRESS_LOCALPRECINCTCODEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("ADDRESS_LOCALPRECINCTCODEID", guidValue) = True) Then
				Me.ADDRESS_LOCALPRECINCTCODEID = guidValue
			End If

			' ADDRESS_INFOSOURCECODEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("ADDRESS_INFOSOURCECODEID", guidValue) = True) Then
				Me.ADDRESS_INFOSOURCECODEID = guidValue
			End If

			' ADDRESS_REGIONCODEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("ADDRESS_REGIONCODEID", guidValue) = True) Then
				Me.ADDRESS_REGIONCODEID = guidValue
			End If

			' ADDRESS_LASTVALIDATIONATTEMPTDATE; Type = System.Nullable(Of System.DateTime)
			Dim addressLastvalidationattemptdateNullableValue As New System.Nullable(Of System.DateTime)
			' A new local starting as Nothing, so no earlier date value can carry into this field.
			If (dfi.TryGetValueForPropertyAssignment("ADDRESS_LASTVALIDATIONATTEMPTDATE", addressLastvalidationattemptdateNullableValue) = True) Then
				Me.ADDRESS_LASTVALIDATIONATTEMPTDATE = addressLastvalidationattemptdateNullableValue
			End If

			' ADDRESS_VALIDATIONMESSAGE; Type = System.String
			stringValue = Nothing
			If (dfi.TryGetValueForPropertyAssignment("ADDRESS_VALIDATIONMESSAGE", stringValue) = True) Then
				Me.ADDRESS_VALIDATIONMESSAGE = stringValue
			End If

			' ADDRESS_CERTIFICATIONDATA; Type = System.Nullable(Of System.Int32)
			val = Nothing
			dff = Nothing
			If (dfi.TryGetValue("ADDRESS_CERTIFICATIONDATA", dff) = True) Then
				If (dff Is Nothing) Then
				ElseIf (dff.Value Is Nothing OrElse dff.Value Is System.DBNull.Value) Then
				Else
					val = dff.Value
					If (Not val Is Nothing AndAlso Not val Is System.DBNull.Value) Then
						If (TypeOf (val) Is String) Then
						Me.ADDRESS_CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CType(val, String))
						Else
						Me.ADDRESS_CERTIFICATIONDATA = CType(val, System.Nullable(Of Int32))
					End If
				End If
				End If
			End If

			' PHONES; Type = ConstituentBatchRowEditForm5Data.PHONES_DATAITEM()
			val = Nothing
			dff = Nothing
			If (dfi.TryGetValue("PHONES", dff) = True) Then
				If (dff Is Nothing) Then
				ElseIf (dff.Value Is Nothing OrElse dff.Value Is System.DBNull.Value) Then
				Else
					val = dff.Value
					If (Not val Is Nothing AndAlso Not val Is System.DBNull.Value) Then
						' Late-bound access. The field value must expose an Items member, and this
						' only compiles with Option Strict Off.
						val = val.Items
						' If Items is Nothing, the existing PHONES array is kept. An Items list
						' with no entries replaces it with a zero-length array.
						If (Not val Is Nothing) Then
							Dim list As New System.Collections.Generic.List(Of ConstituentBatchRowEditForm5Data.PHONES_DATAITEM)
							' Each entry is cast to DataFormItem during the late-bound loop, and
							' an entry of another type throws InvalidCastException.
							For Each item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In val
								Dim x As New ConstituentBatchRowEditForm5Data.PHONES_DATAITEM
								' Each entry loads into a new row object, so rows never inherit
								' values from earlier rows or from the previous PHONES array.
								x.SetValues(item)
								list.Add(x)
							Next item
							' The rows replace the whole array in their incoming order; nothing is
							' merged per row.
							val = list.ToArray
							Me.PHONES = val
						End If
					End If
				End If
			End If

			' EMAILADDRESS_EMAILADDRESSTYPECODEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESSTYPECODEID", guidValue) = True) Then
				Me.EMAILADDRESS_EMAILADDRESSTYPECODEID = guidValue
			End If

			' EMAILADDRESS_EMAILADDRESS; Type = System.String
			stringValue = Nothing
			If (dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESS", stringValue) = True) Then
				Me.EMAILADDRESS_EMAILADDRESS = stringValue
			End If

			' CUSTOMIDENTIFIER; Type = System.String
			stringValue = Nothing
			If (dfi.TryGetValueForPropertyAssignment("CUSTOMIDENTIFIER", stringValue) = True) Then
				Me.CUSTOMIDENTIFIER = stringValue
			End If

			' SEQUENCE; Type = System.Nullable(Of System.Int32)
			val = Nothing
			dff = Nothing
			' This row-level SEQUENCE is a separate key from the SEQUENCE inside each phone row.
			If (dfi.TryGetValue("SEQUENCE", dff) = True) Then
				If (dff Is Nothing) Then
				ElseIf (dff.Value Is Nothing OrElse dff.Value Is System.DBNull.Value) Then
				Else
					val = dff.Value
					If (Not val Is Nothing AndAlso Not val Is System.DBNull.Value) Then
						If (TypeOf (val) Is String) Then
						Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CType(val, String))
						Else
						Me.SEQUENCE = CType(val, System.Nullable(Of Int32))
					End If
				End If
				End If
			End If

			' ADDRESS_CART; Type = System.String
			stringValue = Nothing
			If (dfi.TryGetValueForPropertyAssignment("ADDRESS_CART", stringValue) = True) Then
				Me.ADDRESS_CART = stringValue
			End If

			' ADDRESS_DPC; Type = System.String
			stringValue = Nothing
			If (dfi.TryGetValueForPropertyAssignment("ADDRESS_DPC", stringValue) = True) Then
				Me.ADDRESS_DPC = stringValue
			End If

			' ADDRESS_LOT; Type = System.String
			stringValue = Nothing
			If (dfi.TryGetValueForPropertyAssignment("ADDRESS_LOT", stringValue) = True) Then
				Me.ADDRESS_LOT = stringValue
			End If

			' ADDRESS_STARTDATE; Type = MonthDay
			val = Nothing
			dff = Nothing
			' Same two-way read as the fuzzy dates: a string goes through DataListUtility,
			' anything else must be a boxed MonthDay.
			If (dfi.TryGetValue("ADDRESS_STARTDATE", dff) = True) Then
				If (dff Is Nothing) Then
				ElseIf (dff.Value Is Nothing OrElse dff.Value Is System.DBNull.Value) Then
				Else
					val = dff.Value
					If (Not val Is Nothing AndAlso Not val Is System.DBNull.Value) Then
						If (TypeOf (val) Is String) Then
						Me.ADDRESS_STARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(val, String))
						Else
						Me.ADDRESS_STARTDATE = CType(val, MonthDay)
					End If
				End If
				End If
			End If

			' ADDRESS_ENDDATE; Type = MonthDay
			val = Nothing
			dff = Nothing
			If (dfi.TryGetValue("ADDRESS_ENDDATE", dff) = True) Then
				If (dff Is Nothing) Then
				ElseIf (dff.Value Is Nothing OrElse dff.Value Is System.DBNull.Value) Then
				Else
					val = dff.Value
					If (Not val Is Nothing AndAlso Not val Is System.DBNull.Value) Then
						If (TypeOf (val) Is String) Then
						Me.ADDRESS_ENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(val, String))
						Else
						Me.ADDRESS_ENDDATE = CType(val, MonthDay)
					End If
				End If
				End If
			End If

			' PRIMARYADDRESSEE_NAMEFORMATTYPECODEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("PRIMARYADDRESSEE_NAMEFORMATTYPECODEID", guidValue) = True) Then
				Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = guidValue
			End If

			' PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID", guidValue) = True) Then
				Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = guidValue
			End If

			' PRIMARYSALUTATION_NAMEFORMATTYPECODEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("PRIMARYSALUTATION_NAMEFORMATTYPECODEID", guidValue) = True) Then
				Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID = guidValue
			End If

			' PRIMARYSALUTATION_NAMEFORMATFUNCTIONID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("PRIMARYSALUTATION_NAMEFORMATFUNCTIONID", guidValue) = True) Then
				Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = guidValue
			End If

			' ISDECEASED; Type = System.Nullable(Of System.Boolean)
			booleanValue = False
			If (dfi.TryGetValueForPropertyAssignment("ISDECEASED", booleanValue) = True) Then
				Me.ISDECEASED = booleanValue
			End If

			' DECEASEDDATE; Type = FuzzyDate
			val = Nothing
			dff = Nothing
			If (dfi.TryGetValue("DECEASEDDATE", dff) = True) Then
				If (dff Is Nothing) Then
				ElseIf (dff.Value Is Nothing OrElse dff.Value Is System.DBNull.Value) Then
				Else
					val = dff.Value
					If (Not val Is Nothing AndAlso Not val Is System.DBNull.Value) Then
						If (TypeOf (val) Is String) Then
						Me.DECEASEDDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(val, String))
						Else
						Me.DECEASEDDATE = CType(val, FuzzyDate)
					End If
				End If
				End If
			End If

			' EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID", guidValue) = True) Then
				Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = guidValue
			End If

			' EDUCATIONALHISTORY_ISPRIMARYRECORD; Type = System.Nullable(Of System.Boolean)
			booleanValue = False
			If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_ISPRIMARYRECORD", booleanValue) = True) Then
				Me.EDUCATIONALHISTORY_ISPRIMARYRECORD = booleanValue
			End If

			' EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE; Type = ConstituentBatchRowEditForm5Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES
			enumValue0 = 0
			If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE", enumValue0) = True) Then
				Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = enumValue0
			End If

			' EDUCATIONALHISTORY_CLASSOF; Type = System.Nullable(Of System.Int32)
			val = Nothing
			dff = Nothing
			If (dfi.TryGetValue("EDUCATIONALHISTORY_CLASSOF", dff) = True) Then
				If (dff Is Nothing) Then
				ElseIf (dff.Value Is Nothing OrElse dff.Value Is System.DBNull.Value) Then
				Else
					val = dff.Value
					If (Not val Is Nothing AndAlso Not val Is System.DBNull.Value) Then
						If (TypeOf (val) Is String) Then
						Me.EDUCATIONALHISTORY_CLASSOF = DataListUtility.DataListStringValueToInt(CType(val, String))
						Else
						Me.EDUCATIONALHISTORY_CLASSOF = CType(val, System.Nullable(Of Int32))
					End If
				End If
				End If
			End If

			' EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID", guidValue) = True) Then
				Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = guidValue
			End If

			' EDUCATIONALHISTORY_STARTDATE; Type = FuzzyDate
			val = Nothing
			dff = Nothing
			If (dfi.TryGetValue("EDUCATIONALHISTORY_STARTDATE", dff) = True) Then
				If (dff Is Nothing) Then
				ElseIf (dff.Value Is Nothing OrElse dff.Value Is System.DBNull.Value) Then
				Else
					val = dff.Value
					If (Not val Is Nothing AndAlso Not val Is System.DBNull.Value) Then
						If (TypeOf (val) Is String) Then
						Me.EDUCATIONALHISTORY_STARTDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(val, String))
						Else
						Me.EDUCATIONALHISTORY_STARTDATE = CType(val, FuzzyDate)
					End If
				End If
				End If
			End If

			' SPOUSEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("SPOUSEID", guidValue) = True) Then
				Me.SPOUSEID = guidValue
			End If

			' SPOUSE_RELATIONSHIPTYPECODEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("SPOUSE_RELATIONSHIPTYPECODEID", guidValue) = True) Then
				Me.SPOUSE_RELATIONSHIPTYPECODEID = guidValue
			End If

			' SPOUSE_RECIPROCALTYPECODEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALTYPECODEID", guidValue) = True) Then
				Me.SPOUSE_RECIPROCALTYPECODEID = guidValue
			End If

			' SPOUSE_KEYNAME; Type = System.String
			stringValue = Nothing
			If (dfi.TryGetValueForPropertyAssignment("SPOUSE_KEYNAME", stringValue) = True) Then
				Me.SPOUSE_KEYNAME = stringValue
			End If

			' SPOUSE_FIRSTNAME; Type = System.String
			stringValue = Nothing
			If (dfi.TryGetValueForPropertyAssignment("SPOUSE_FIRSTNAME", stringValue) = True) Then
				Me.SPOUSE_FIRSTNAME = stringValue
			End If

			' SPOUSE_MIDDLENAME; Type = System.String
			stringValue = Nothing
			If (dfi.TryGetValueForPropertyAssignment("SPOUSE_MIDDLENAME", stringValue) = True) Then
				Me.SPOUSE_MIDDLENAME = stringValue
			End If

			' SPOUSE_MAIDENNAME; Type = System.String
			stringValue = Nothing
			If (dfi.TryGetValueForPropertyAssignment("SPOUSE_MAIDENNAME", stringValue) = True) Then
				Me.SPOUSE_MAIDENNAME = stringValue
			End If

			' SPOUSE_NICKNAME; Type = System.String
			stringValue = Nothing
			If (dfi.TryGetValueForPropertyAssignment("SPOUSE_NICKNAME", stringValue) = True) Then
				Me.SPOUSE_NICKNAME = stringValue
			End If

			' SPOUSE_TITLECODEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("SPOUSE_TITLECODEID", guidValue) = True) Then
				Me.SPOUSE_TITLECODEID = guidValue
			End If

			' SPOUSE_SUFFIXCODEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("SPOUSE_SUFFIXCODEID", guidValue) = True) Then
				Me.SPOUSE_SUFFIXCODEID = guidValue
			End If

			' SPOUSE_GENDERCODE; Type = ConstituentBatchRowEditForm5Data.SPOUSE_GENDERCODEVALUES
			enumValue0 = 0
			' Read through the same Byte variable as GENDERCODE and converted into
			' SPOUSE_GENDERCODEVALUES on assignment.
			If (dfi.TryGetValueForPropertyAssignment("SPOUSE_GENDERCODE", enumValue0) = True) Then
				Me.SPOUSE_GENDERCODE = enumValue0
			End If

			' SPOUSE_BIRTHDATE; Type = FuzzyDate
			val = Nothing
			dff = Nothing
			If (dfi.TryGetValue("SPOUSE_BIRTHDATE", dff) = True) Then
				If (dff Is Nothing) Then
				ElseIf (dff.Value Is Nothing OrElse dff.Value Is System.DBNull.Value) Then
				Else
					val = dff.Value
					If (Not val Is Nothing AndAlso Not val Is System.DBNull.Value) Then
						If (TypeOf (val) Is String) Then
						Me.SPOUSE_BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(val, String))
						Else
						Me.SPOUSE_BIRTHDATE = CType(val, FuzzyDate)
					End If
				End If
				End If
			End If

			' SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID", guidValue) = True) Then
				Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = guidValue
			End If

			' SPOUSE_EMAILADDRESS_EMAILADDRESS; Type = System.String
			stringValue = Nothing
			If (dfi.TryGetValueForPropertyAssignment("SPOUSE_EMAILADDRESS_EMAILADDRESS", stringValue) = True) Then
				Me.SPOUSE_EMAILADDRESS_EMAILADDRESS = stringValue
			End If

			' SPOUSE_COPY_ADDRESS; Type = System.Nullable(Of System.Boolean)
			booleanValue = False
			If (dfi.TryGetValueForPropertyAssignment("SPOUSE_COPY_ADDRESS", booleanValue) = True) Then
				Me.SPOUSE_COPY_ADDRESS = booleanValue
			End If

			' SPOUSE_COPY_PHONENUMBER; Type = System.Nullable(Of System.Boolean)
			booleanValue = False
			If (dfi.TryGetValueForPropertyAssignment("SPOUSE_COPY_PHONENUMBER", booleanValue) = True) Then
				Me.SPOUSE_COPY_PHONENUMBER = booleanValue
			End If

			' SPOUSE_COPY_EMAILADDRESS; Type = System.Nullable(Of System.Boolean)
			booleanValue = False
			If (dfi.TryGetValueForPropertyAssignment("SPOUSE_COPY_EMAILADDRESS", booleanValue) = True) Then
				Me.SPOUSE_COPY_EMAILADDRESS = booleanValue
			End If

			' PRIMARYBUSINESSID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESSID", guidValue) = True) Then
				Me.PRIMARYBUSINESSID = guidValue
			End If

			' PRIMARYBUSINESS_RELATIONSHIPTYPECODEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_RELATIONSHIPTYPECODEID", guidValue) = True) Then
				Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = guidValue
			End If

			' PRIMARYBUSINESS_RECIPROCALTYPECODEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_RECIPROCALTYPECODEID", guidValue) = True) Then
				Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID = guidValue
			End If

			' PRIMARYBUSINESS_KEYNAME; Type = System.String
			stringValue = Nothing
			If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_KEYNAME", stringValue) = True) Then
				Me.PRIMARYBUSINESS_KEYNAME = stringValue
			End If

			' PRIMARYBUSINESS_PHONE_PHONETYPECODEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PHONE_PHONETYPECODEID", guidValue) = True) Then
				Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID = guidValue
			End If

			' PRIMARYBUSINESS_PHONE_NUMBER; Type = System.String
			stringValue = Nothing
			If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PHONE_NUMBER", stringValue) = True) Then
				Me.PRIMARYBUSINESS_PHONE_NUMBER = stringValue
			End If

			' PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID", guidValue) = True) Then
				Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = guidValue
			End If

			' PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS; Type = System.String
			stringValue = Nothing
			If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS", stringValue) = True) Then
				Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = stringValue
			End If

			' PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID", guidValue) = True) Then
				Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = guidValue
			End If

			' PRIMARYBUSINESS_ADDRESS_COUNTRYID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_COUNTRYID", guidValue) = True) Then
				Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID = guidValue
			End If

			' PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK; Type = System.String
			stringValue = Nothing
			If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK", stringValue) = True) Then
				Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = stringValue
			End If

			' PRIMARYBUSINESS_ADDRESS_CITY; Type = System.String
			stringValue = Nothing
			If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_CITY", stringValue) = True) Then
				Me.PRIMARYBUSINESS_ADDRESS_CITY = stringValue
			End If

			' PRIMARYBUSINESS_ADDRESS_STATEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_STATEID", guidValue) = True) Then
				Me.PRIMARYBUSINESS_ADDRESS_STATEID = guidValue
			End If

			' PRIMARYBUSINESS_ADDRESS_POSTCODE; Type = System.String
			stringValue = Nothing
			If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_POSTCODE", stringValue) = True) Then
				Me.PRIMARYBUSINESS_ADDRESS_POSTCODE = stringValue
			End If

			' PRIMARYBUSINESS_ADDRESS_CART; Type = System.String
			stringValue = Nothing
			If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_CART", stringValue) = True) Then
				Me.PRIMARYBUSINESS_ADDRESS_CART = stringValue
			End If

			' PRIMARYBUSINESS_ADDRESS_DPC; Type = System.String
			stringValue = Nothing
			If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_DPC", stringValue) = True) Then
				Me.PRIMARYBUSINESS_ADDRESS_DPC = stringValue
			End If

			' PRIMARYBUSINESS_ADDRESS_LOT; Type = System.String
			stringValue = Nothing
			If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_LOT", stringValue) = True) Then
				Me.PRIMARYBUSINESS_ADDRESS_LOT = stringValue
			End If

			' PRIMARYBUSINESS_ADDRESS_DONOTMAIL; Type = System.Nullable(Of System.Boolean)
			booleanValue = False
			If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_DONOTMAIL", booleanValue) = True) Then
				Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL = booleanValue
			End If

			' PRIMARYBUSINESS_INDUSTRYCODEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_INDUSTRYCODEID", guidValue) = True) Then
				Me.PRIMARYBUSINESS_INDUSTRYCODEID = guidValue
			End If

			' PRIMARYBUSINESS_NUMEMPLOYEES; Type = System.Nullable(Of System.Int32)
			val = Nothing
			dff = Nothing
			If (dfi.TryGetValue("PRIMARYBUSINESS_NUMEMPLOYEES", dff) = True) Then
				If (dff Is Nothing) Then
				ElseIf (dff.Value Is Nothing OrElse dff.Value Is System.DBNull.Value) Then
				Else
					val = dff.Value
					If (Not val Is Nothing AndAlso Not val Is System.DBNull.Value) Then
						If (TypeOf (val) Is String) Then
						Me.PRIMARYBUSINESS_NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(CType(val, String))
						Else
						Me.PRIMARYBUSINESS_NUMEMPLOYEES = CType(val, System.Nullable(Of Int32))
					End If
				End If
				End If
			End If

			' PRIMARYBUSINESS_NUMSUBSIDIARIES; Type = System.Nullable(Of System.Int32)
			val = Nothing
			dff = Nothing
			If (dfi.TryGetValue("PRIMARYBUSINESS_NUMSUBSIDIARIES", dff) = True) Then
				If (dff Is Nothing) Then
				ElseIf (dff.Value Is Nothing OrElse dff.Value Is System.DBNull.Value) Then
				Else
					val = dff.Value
					If (Not val Is Nothing AndAlso Not val Is System.DBNull.Value) Then
						If (TypeOf (val) Is String) Then
						Me.PRIMARYBUSINESS_NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(CType(val, String))
						Else
						Me.PRIMARYBUSINESS_NUMSUBSIDIARIES = CType(val, System.Nullable(Of Int32))
					End If
				End If
				End If
			End If

			' PRIMARYBUSINESS_WEBADDRESS; Type = System.String
			stringValue = Nothing
			If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_WEBADDRESS", stringValue) = True) Then
				Me.PRIMARYBUSINESS_WEBADDRESS = stringValue
			End If

			' PRIMARYBUSINESS_PARENTCORPID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PARENTCORPID", guidValue) = True) Then
				Me.PRIMARYBUSINESS_PARENTCORPID = guidValue
			End If

			' CONSTITUENCY; Type = ConstituentBatchRowEditForm5Data.CONSTITUENCY_DATAITEM()
			val = Nothing
			dff = Nothing
			' Same array handling as PHONES. The array is replaced only when the field holds a
			' non-null value with non-Nothing Items.
			If (dfi.TryGetValue("CONSTITUENCY", dff) = True) Then
				If (dff Is Nothing) Then
				ElseIf (dff.Value Is Nothing OrElse dff.Value Is System.DBNull.Value) Then
				Else
					val = dff.Value
					If (Not val Is Nothing AndAlso Not val Is System.DBNull.Value) Then
						val = val.Items
						If (Not val Is Nothing) Then
							Dim list As New System.Collections.Generic.List(Of ConstituentBatchRowEditForm5Data.CONSTITUENCY_DATAITEM)
							For Each item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In val
								Dim x As New ConstituentBatchRowEditForm5Data.CONSTITUENCY_DATAITEM
								x.SetValues(item)
								list.Add(x)
							Next item
							val = list.ToArray
							Me.CONSTITUENCY = val
						End If
					End If
				End If
			End If

			' INTEREST; Type = ConstituentBatchRowEditForm5Data.INTEREST_DATAITEM()
			val = Nothing
			dff = Nothing
			' Same array handling as PHONES.
			If (dfi.TryGetValue("INTEREST", dff) = True) Then
				If (dff Is Nothing) Then
				ElseIf (dff.Value Is Nothing OrElse dff.Value Is System.DBNull.Value) Then
				Else
					val = dff.Value
					If (Not val Is Nothing AndAlso Not val Is System.DBNull.Value) Then
						val = val.Items
						If (Not val Is Nothing) Then
							Dim list As New System.Collections.Generic.List(Of ConstituentBatchRowEditForm5Data.INTEREST_DATAITEM)
							For Each item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In val
								Dim x As New ConstituentBatchRowEditForm5Data.INTEREST_DATAITEM
								x.SetValues(item)
								list.Add(x)
							Next item
							val = list.ToArray
							Me.INTEREST = val
						End If
					End If
				End If
			End If

			' CONSTIT_SECURITY_ATTRIBUTEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("CONSTIT_SECURITY_ATTRIBUTEID", guidValue) = True) Then
				Me.CONSTIT_SECURITY_ATTRIBUTEID = guidValue
			End If

			' GROUPTYPEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("GROUPTYPEID", guidValue) = True) Then
				Me.GROUPTYPEID = guidValue
			End If

			' GROUPSTARTDATE; Type = System.Nullable(Of System.DateTime)
			Dim groupstartdateNullableValue As New System.Nullable(Of System.DateTime)
			' A new local starting as Nothing for each date field, as with
			' ADDRESS_LASTVALIDATIONATTEMPTDATE.
			If (dfi.TryGetValueForPropertyAssignment("GROUPSTARTDATE", groupstartdateNullableValue) = True) Then
				Me.GROUPSTARTDATE = groupstartdateNullableValue
			End If

			' GROUPDESCRIPTION; Type = System.String
			stringValue = Nothing
			If (dfi.TryGetValueForPropertyAssignment("GROUPDESCRIPTION", stringValue) = True) Then
				Me.GROUPDESCRIPTION = stringValue
			End If

			' GROUPMEMBERS; Type = ConstituentBatchRowEditForm5Data.GROUPMEMBERS_DATAITEM()
			val = Nothing
			dff = Nothing
			' Same array handling as PHONES: Items being Nothing keeps the old array, otherwise it
			' is replaced wholesale.
			If (dfi.TryGetValue("GROUPMEMBERS", dff) = True) Then
				If (dff Is Nothing) Then
				ElseIf (dff.Value Is Nothing OrElse dff.Value Is System.DBNull.Value) Then
				Else
					val = dff.Value
					If (Not val Is Nothing AndAlso Not val Is System.DBNull.Value) Then
						val = val.Items
						If (Not val Is Nothing) Then
							Dim list As New System.Collections.Generic.List(Of ConstituentBatchRowEditForm5Data.GROUPMEMBERS_DATAITEM)
							For Each item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In val
								Dim x As New ConstituentBatchRowEditForm5Data.GROUPMEMBERS_DATAITEM
								x.SetValues(item)
								list.Add(x)
							Next item
							val = list.ToArray
							Me.GROUPMEMBERS = val
						End If
					End If
				End If
			End If

			' ADDRESS_DONOTMAILREASONCODEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("ADDRESS_DONOTMAILREASONCODEID", guidValue) = True) Then
				Me.ADDRESS_DONOTMAILREASONCODEID = guidValue
			End If

			' PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID", guidValue) = True) Then
				Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID = guidValue
			End If

			' EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID", guidValue) = True) Then
				Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID = guidValue
			End If

			' EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID", guidValue) = True) Then
				Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID = guidValue
			End If

			' EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID", guidValue) = True) Then
				Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID = guidValue
			End If

			' EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID", guidValue) = True) Then
				Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID = guidValue
			End If

			' EDUCATIONALHISTORY_PREFERREDCLASSYEAR; Type = System.Nullable(Of System.Int32)
			val = Nothing
			dff = Nothing
			If (dfi.TryGetValue("EDUCATIONALHISTORY_PREFERREDCLASSYEAR", dff) = True) Then
				If (dff Is Nothing) Then
				ElseIf (dff.Value Is Nothing OrElse dff.Value Is System.DBNull.Value) Then
				Else
					val = dff.Value
					If (Not val Is Nothing AndAlso Not val Is System.DBNull.Value) Then
						If (TypeOf (val) Is String) Then
						Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR = DataListUtility.DataListStringValueToInt(CType(val, String))
						Else
						Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR = CType(val, System.Nullable(Of Int32))
					End If
				End If
				End If
			End If

			' EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID", guidValue) = True) Then
				Me.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID = guidValue
			End If

			' EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE; Type = FuzzyDate
			val = Nothing
			dff = Nothing
			If (dfi.TryGetValue("EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE", dff) = True) Then
				If (dff Is Nothing) Then
				ElseIf (dff.Value Is Nothing OrElse dff.Value Is System.DBNull.Value) Then
				Else
					val = dff.Value
					If (Not val Is Nothing AndAlso Not val Is System.DBNull.Value) Then
						If (TypeOf (val) Is String) Then
						Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(val, String))
						Else
						Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = CType(val, FuzzyDate)
					End If
				End If
				End If
			End If

			' EDUCATIONALHISTORY_COMMENT; Type = System.String
			stringValue = Nothing
			If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_COMMENT", stringValue) = True) Then
				Me.EDUCATIONALHISTORY_COMMENT = stringValue
			End If

			' AFFILIATEDADDITIONALINFORMATION; Type = ConstituentBatchRowEditForm5Data.AFFILIATEDADDITIONALINFORMATION_DATAITEM()
			val = Nothing
			dff = Nothing
			' Same array handling as PHONES.
			If (dfi.TryGetValue("AFFILIATEDADDITIONALINFORMATION", dff) = True) Then
				If (dff Is Nothing) Then
				ElseIf (dff.Value Is Nothing OrElse dff.Value Is System.DBNull.Value) Then
				Else
					val = dff.Value
					If (Not val Is Nothing AndAlso Not val Is System.DBNull.Value) Then
						val = val.Items
						If (Not val Is Nothing) Then
							Dim list As New System.Collections.Generic.List(Of ConstituentBatchRowEditForm5Data.AFFILIATEDADDITIONALINFORMATION_DATAITEM)
							For Each item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In val
								Dim x As New ConstituentBatchRowEditForm5Data.AFFILIATEDADDITIONALINFORMATION_DATAITEM
								x.SetValues(item)
								list.Add(x)
							Next item
							val = list.ToArray
							Me.AFFILIATEDADDITIONALINFORMATION = val
						End If
					End If
				End If
			End If

			' UNAFFILIATEDADDITIONALINFORMATION; Type = ConstituentBatchRowEditForm5Data.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM()
			val = Nothing
			dff = Nothing
			' Same array handling as PHONES.
			If (dfi.TryGetValue("UNAFFILIATEDADDITIONALINFORMATION", dff) = True) Then
				If (dff Is Nothing) Then
				ElseIf (dff.Value Is Nothing OrElse dff.Value Is System.DBNull.Value) Then
				Else
					val = dff.Value
					If (Not val Is Nothing AndAlso Not val Is System.DBNull.Value) Then
						val = val.Items
						If (Not val Is Nothing) Then
							Dim list As New System.Collections.Generic.List(Of ConstituentBatchRowEditForm5Data.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM)
							For Each item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In val
								Dim x As New ConstituentBatchRowEditForm5Data.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM
								x.SetValues(item)
								list.Add(x)
							Next item
							val = list.ToArray
							Me.UNAFFILIATEDADDITIONALINFORMATION = val
						End If
					End If
				End If
			End If

			' EDUCATIONALINVOLVEMENT; Type = ConstituentBatchRowEditForm5Data.EDUCATIONALINVOLVEMENT_DATAITEM()
			val = Nothing
			dff = Nothing
			' Same array handling as PHONES. Each row's dates use the FuzzyDate reading in
			' EDUCATIONALINVOLVEMENT_DATAITEM.
			If (dfi.TryGetValue("EDUCATIONALINVOLVEMENT", dff) = True) Then
				If (dff Is Nothing) Then
				ElseIf (dff.Value Is Nothing OrElse dff.Value Is System.DBNull.Value) Then
				Else
					val = dff.Value
					If (Not val Is Nothing AndAlso Not val Is System.DBNull.Value) Then
						val = val.Items
						If (Not val Is Nothing) Then
							Dim list As New System.Collections.Generic.List(Of ConstituentBatchRowEditForm5Data.EDUCATIONALINVOLVEMENT_DATAITEM)
							For Each item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In val
								Dim x As New ConstituentBatchRowEditForm5Data.EDUCATIONALINVOLVEMENT_DATAITEM
								x.SetValues(item)
								list.Add(x)
							Next item
							val = list.ToArray
							Me.EDUCATIONALINVOLVEMENT = val
						End If
					End If
				End If
			End If

			' EDUCATIONALHISTORY_DATEGRADUATED; Type = FuzzyDate
			val = Nothing
			dff = Nothing
			If (dfi.TryGetValue("EDUCATIONALHISTORY_DATEGRADUATED", dff) = True) Then
				If (dff Is Nothing) Then
				ElseIf (dff.Value Is Nothing OrElse dff.Value Is System.DBNull.Value) Then
				Else
					val = dff.Value
					If (Not val Is Nothing AndAlso Not val Is System.DBNull.Value) Then
						If (TypeOf (val) Is String) Then
						Me.EDUCATIONALHISTORY_DATEGRADUATED = DataListUtility.DataListStringValueToFuzzyDate(CType(val, String))
						Else
						Me.EDUCATIONALHISTORY_DATEGRADUATED = CType(val, FuzzyDate)
					End If
				End If
				End If
			End If

			' EDUCATIONALHISTORY_DATELEFT; Type = FuzzyDate
			val = Nothing
			dff = Nothing
			If (dfi.TryGetValue("EDUCATIONALHISTORY_DATELEFT", dff) = True) Then
				If (dff Is Nothing) Then
				ElseIf (dff.Value Is Nothing OrElse dff.Value Is System.DBNull.Value) Then
				Else
					val = dff.Value
					If (Not val Is Nothing AndAlso Not val Is System.DBNull.Value) Then
						If (TypeOf (val) Is String) Then
						Me.EDUCATIONALHISTORY_DATELEFT = DataListUtility.DataListStringValueToFuzzyDate(CType(val, String))
						Else
						Me.EDUCATIONALHISTORY_DATELEFT = CType(val, FuzzyDate)
					End If
				End If
				End If
			End If

			' EDUCATIONALHISTORY_LEVELCODEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_LEVELCODEID", guidValue) = True) Then
				Me.EDUCATIONALHISTORY_LEVELCODEID = guidValue
			End If

			' EDUCATIONALHISTORY_REASONCODEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_REASONCODEID", guidValue) = True) Then
				Me.EDUCATIONALHISTORY_REASONCODEID = guidValue
			End If

			' ALTERNATELOOKUPIDS; Type = ConstituentBatchRowEditForm5Data.ALTERNATELOOKUPIDS_DATAITEM()
			val = Nothing
			dff = Nothing
			' Same array handling as PHONES.
			If (dfi.TryGetValue("ALTERNATELOOKUPIDS", dff) = True) Then
				If (dff Is Nothing) Then
				ElseIf (dff.Value Is Nothing OrElse dff.Value Is System.DBNull.Value) Then
				Else
					val = dff.Value
					If (Not val Is Nothing AndAlso Not val Is System.DBNull.Value) Then
						val = val.Items
						If (Not val Is Nothing) Then
							Dim list As New System.Collections.Generic.List(Of ConstituentBatchRowEditForm5Data.ALTERNATELOOKUPIDS_DATAITEM)
							For Each item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In val
								Dim x As New ConstituentBatchRowEditForm5Data.ALTERNATELOOKUPIDS_DATAITEM
								x.SetValues(item)
								list.Add(x)
							Next item
							val = list.ToArray
							Me.ALTERNATELOOKUPIDS = val
						End If
					End If
				End If
			End If

		End Sub

		''' <summary>
		''' Builds a DataFormItem object holding the properties of the current instance, for saving to the server.
		''' </summary>
		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim val As Object = Nothing

			' ISORGANIZATION; Type = ConstituentBatchRowEditForm5Data.ISORGANIZATIONVALUES
			val = Me.ISORGANIZATION
			' Enum properties are not nullable, so the boxed value is never Nothing and the key is
			' always written. A row whose type was never set saves as 0, which is Individual.
			dfi.SetValueIfNotNull("ISORGANIZATION", val)

			' KEYNAME; Type = System.String
			val = Me.KEYNAME
			dfi.SetValueIfNotNull("KEYNAME", val)

			' FIRSTNAME; Type = System.String
			val = Me.FIRSTNAME
			dfi.SetValueIfNotNull("FIRSTNAME", val)

			' MIDDLENAME; Type = System.String
			val = Me.MIDDLENAME
			dfi.SetValueIfNotNull("MIDDLENAME", val)

			' MAIDENNAME; Type = System.String
			val = Me.MAIDENNAME
			dfi.SetValueIfNotNull("MAIDENNAME", val)

			' NICKNAME; Type = System.String
			val = Me.NICKNAME
			dfi.SetValueIfNotNull("NICKNAME", val)

			' TITLECODEID; Type = System.Nullable(Of System.Guid)
			val = Me.TITLECODEID
			' A Nullable(Of Guid) without a value boxes to Nothing, so the key is left out of the
			' saved item rather than sent as an empty Guid. The other Nullable fields below follow
			' the same rule.
			dfi.SetValueIfNotNull("TITLECODEID", val)

			' SUFFIXCODEID; Type = System.Nullable(Of System.Guid)
			val = Me.SUFFIXCODEID
			dfi.SetValueIfNotNull("SUFFIXCODEID", val)

			' BIRTHDATE; Type = FuzzyDate
			val = Me.BIRTHDATE.ToStorageString
			' Fuzzy dates are saved in their storage string form. On load, the string branch turns
			' that form back through DataListUtility.
			dfi.SetValueIfNotNull("BIRTHDATE", val)

			' GENDERCODE; Type = ConstituentBatchRowEditForm5Data.GENDERCODEVALUES
			val = Me.GENDERCODE
			dfi.SetValueIfNotNull("GENDERCODE", val)

			' WEBADDRESS; Type = System.String
			val = Me.WEBADDRESS
			dfi.SetValueIfNotNull("WEBADDRESS", val)

			' INDUSTRYCODEID; Type = System.Nullable(Of System.Guid)
			val = Me.INDUSTRYCODEID
			dfi.SetValueIfNotNull("INDUSTRYCODEID", val)

			' PARENTCORPID; Type = System.Nullable(Of System.Guid)
			val = Me.PARENTCORPID
			dfi.SetValueIfNotNull("PARENTCORPID", val)

			' NUMEMPLOYEES; Type = System.Nullable(Of System.Int32)
			val = Me.NUMEMPLOYEES
			dfi.SetValueIfNotNull("NUMEMPLOYEES", val)

			' NUMSUBSIDIARIES; Type = System.Nullable(Of System.Int32)
			val = Me.NUMSUBSIDIARIES
			dfi.SetValueIfNotNull("NUMSUBSIDIARIES", val)

			' ADDRESS_ADDRESSTYPECODEID; Type = System.Nullable(Of System.Guid)
			val = Me.ADDRESS_ADDRESSTYPECODEID
			dfi.SetValueIfNotNull("ADDRESS_ADDRESSTYPECODEID", val)

			' ADDRESS_COUNTRYID; Type = System.Nullable(Of System.Guid)
			val = Me.ADDRESS_COUNTRYID
			dfi.SetValueIfNotNull("ADDRESS_COUNTRYID", val)

			' ADDRESS_ADDRESSBLOCK; Type = System.String
			val = Me.ADDRESS_ADDRESSBLOCK
			dfi.SetValueIfNotNull("ADDRESS_ADDRESSBLOCK", val)

			' ADDRESS_CITY; Type = System.String
			val = Me.ADDRESS_CITY
			dfi.SetValueIfNotNull("ADDRESS_CITY", val)

			' ADDRESS_STATEID; Type = System.Nullable(Of System.Guid)
			val = Me.ADDRESS_STATEID
			dfi.SetValueIfNotNull("ADDRESS_STATEID", val)

			' ADDRESS_POSTCODE; Type = System.String
			val = Me.ADDRESS_POSTCODE
			dfi.SetValueIfNotNull("ADDRESS_POSTCODE", val)

			' ADDRESS_DONOTMAIL; Type = System.Nullable(Of System.Boolean)
			val = Me.ADDRESS_DONOTMAIL
			dfi.SetValueIfNotNull("ADDRESS_DONOTMAIL", val)

			' ADDRESS_COUNTYCODEID; Type = System.Nullable(Of System.Guid)
			val = Me.ADDRESS_COUNTYCODEID
			dfi.SetValueIfNotNull("ADDRESS_COUNTYCODEID", val)

			' ADDRESS_OMITFROMVALIDATION; Type = System.Nullable(Of System.Boolean)
			val = Me.ADDRESS_OMITFROMVALIDATION
			dfi.SetValueIfNotNull("ADDRESS_OMITFROMVALIDATION", val)

			' ADDRESS_CONGRESSIONALDISTRICTCODEID; Type = System.Nullable(Of System.Guid)
			val = Me.ADDRESS_CONGRESSIONALDISTRICTCODEID
			dfi.SetValueIfNotNull("ADDRESS_CONGRESSIONALDISTRICTCODEID", val)

			' ADDRESS_STATEHOUSEDISTRICTCODEID; Type = System.Nullable(Of System.Guid)
			val = Me.ADDRESS_STATEHOUSEDISTRICTCODEID
			dfi.SetValueIfNotNull("ADDRESS_STATEHOUSEDISTRICTCODEID", val)

			' ADDRESS_STATESENATEDISTRICTCODEID; Type = System.Nullable(Of System.Guid)
			val = Me.ADDRESS_STATESENATEDISTRICTCODEID
			dfi.SetValueIfNotNull("ADDRESS_STATESENATEDISTRICTCODEID", val)

			' ADDRESS_LOCALPRECINCTCODEID; Type = System.Nullable(Of System.Guid)
			val = Me.ADDRESS_LOCALPRECINCTCODEID
			dfi.SetValueIfNotNull("ADDRESS_LOCALPRECINCTCODEID", val)

			' ADDRESS_INFOSOURCECODEID; Type = System.Nullable(Of System.Guid)
			val = Me.ADDRESS_INFOSOURCECODEID
			dfi.SetValueIfNotNull("ADDRESS_INFOSOURCECODEID", val)

			' ADDRESS_REGIONCODEID; Type = System.Nullable(Of System.Guid)
			val = Me.ADDRESS_REGIONCODEID
			dfi.SetValueIfNotNull("ADDRESS_REGIONCODEID", val)

			' ADDRESS_LASTVALIDATIONATTEMPTDATE; Type = System.Nullable(Of System.DateTime)
			val = Me.ADDRESS_LASTVALIDATIONATTEMPTDATE
			dfi.SetValueIfNotNull("ADDRESS_LASTVALIDATIONATTEMPTDATE", val)

			' ADDRESS_VALIDATIONMESSAGE; Type = System.String
			val = Me.ADDRESS_VALIDATIONMESSAGE
			dfi.SetValueIfNotNull("ADDRESS_VALIDATIONMESSAGE", val)

			' ADDRESS_CERTIFICATIONDATA; Type = System.Nullable(Of System.Int32)
			val = Me.ADDRESS_CERTIFICATIONDATA
			dfi.SetValueIfNotNull("ADDRESS_CERTIFICATIONDATA", val)

			' PHONES; Type = ConstituentBatchRowEditForm5Data.PHONES_DATAITEM()
			val = Me.PHONES
			' A Nothing array leaves the key out entirely. A zero-length array is still sent, as
			' an empty array of items, and is not the same as omitting it. Every entry must be
			' non-Nothing, because BuildDataFormItemForSave is called on each entry.
			If (Not val Is Nothing AndAlso Not val Is System.DBNull.Value) Then
				Dim list As New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				' Entries keep their array order in the saved item.
				For Each x As ConstituentBatchRowEditForm5Data.PHONES_DATAITEM In val
					Dim item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = x.BuildDataFormItemForSave
					list.Add(item)
				Next x
				val = list.ToArray
			End If
			dfi.SetValueIfNotNull("PHONES", val)

			' EMAILADDRESS_EMAILADDRESSTYPECODEID; Type = System.Nullable(Of System.Guid)
			val = Me.EMAILADDRESS_EMAILADDRESSTYPECODEID
			dfi.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESSTYPECODEID", val)

			' EMAILADDRESS_EMAILADDRESS; Type = System.String
			val = Me.EMAILADDRESS_EMAILADDRESS
			dfi.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESS", val)

			' CUSTOMIDENTIFIER; Type = System.String
			val = Me.CUSTOMIDENTIFIER
			dfi.SetValueIfNotNull("CUSTOMIDENTIFIER", val)

			' SEQUENCE; Type = System.Nullable(Of System.Int32)
			val = Me.SEQUENCE
			dfi.SetValueIfNotNull("SEQUENCE", val)

			' ADDRESS_CART; Type = System.String
			val = Me.ADDRESS_CART
			dfi.SetValueIfNotNull("ADDRESS_CART", val)

			' ADDRESS_DPC; Type = System.String
			val = Me.ADDRESS_DPC
			dfi.SetValueIfNotNull("ADDRESS_DPC", val)

			' ADDRESS_LOT; Type = System.String
			val = Me.ADDRESS_LOT
			dfi.SetValueIfNotNull("ADDRESS_LOT", val)

			' ADDRESS_STARTDATE; Type = MonthDay
			val = Me.ADDRESS_STARTDATE.ToStorageString
			' Saved as the storage string so it round-trips through the string branch of
			' SetValues.
			dfi.SetValueIfNotNull("ADDRESS_STARTDATE", val)

			' ADDRESS_ENDDATE; Type = MonthDay
			val = Me.ADDRESS_ENDDATE.ToStorageString
			dfi.SetValueIfNotNull("ADDRESS_ENDDATE", val)

			' PRIMARYADDRESSEE_NAMEFORMATTYPECODEID; Type = System.Nullable(Of System.Guid)
			val = Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID
			dfi.SetValueIfNotNull("PRIMARYADDRESSEE_NAMEFORMATTYPECODEID", val)

			' PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID; Type = System.Nullable(Of System.Guid)
			val = Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID
			dfi.SetValueIfNotNull("PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID", val)

			' PRIMARYSALUTATION_NAMEFORMATTYPECODEID; Type = System.Nullable(Of System.Guid)
			val = Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID
			dfi.SetValueIfNotNull("PRIMARYSALUTATION_NAMEFORMATTYPECODEID", val)

			' PRIMARYSALUTATION_NAMEFORMATFUNCTIONID; Type = System.Nullable(Of System.Guid)
			val = Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID
			dfi.SetValueIfNotNull("PRIMARYSALUTATION_NAMEFORMATFUNCTIONID", val)

			' ISDECEASED; Type = System.Nullable(Of System.Boolean)
			val = Me.ISDECEASED
			dfi.SetValueIfNotNull("ISDECEASED", val)

			' DECEASEDDATE; Type = FuzzyDate
			val = Me.DECEASEDDATE.ToStorageString
			dfi.SetValueIfNotNull("DECEASEDDATE", val)

			' EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID; Type = System.Nullable(Of System.Guid)
			val = Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID", val)

			' EDUCATIONALHISTORY_ISPRIMARYRECORD; Type = System.Nullable(Of System.Boolean)
			val = Me.EDUCATIONALHISTORY_ISPRIMARYRECORD
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_ISPRIMARYRECORD", val)

			' EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE; Type = ConstituentBatchRowEditForm5Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES
			val = Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE", val)

			' EDUCATIONALHISTORY_CLASSOF; Type = System.Nullable(Of System.Int32)
			val = Me.EDUCATIONALHISTORY_CLASSOF
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_CLASSOF", val)

			' EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID; Type = System.Nullable(Of System.Guid)
			val = Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID", val)

			' EDUCATIONALHISTORY_STARTDATE; Type = FuzzyDate
			val = Me.EDUCATIONALHISTORY_STARTDATE.ToStorageString
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_STARTDATE", val)

			' SPOUSEID; Type = System.Nullable(Of System.Guid)
			val = Me.SPOUSEID
			dfi.SetValueIfNotNull("SPOUSEID", val)

			' SPOUSE_RELATIONSHIPTYPECODEID; Type = System.Nullable(Of System.Guid)
			val = Me.SPOUSE_RELATIONSHIPTYPECODEID
			dfi.SetValueIfNotNull("SPOUSE_RELATIONSHIPTYPECODEID", val)

			' SPOUSE_RECIPROCALTYPECODEID; Type = System.Nullable(Of System.Guid)
			val = Me.SPOUSE_RECIPROCALTYPECODEID
			dfi.SetValueIfNotNull("SPOUSE_RECIPROCALTYPECODEID", val)

			' SPOUSE_KEYNAME; Type = System.String
			val = Me.SPOUSE_KEYNAME
			dfi.SetValueIfNotNull("SPOUSE_KEYNAME", val)

			' SPOUSE_FIRSTNAME; Type = System.String
			val = Me.SPOUSE_FIRSTNAME
			dfi.SetValueIfNotNull("SPOUSE_FIRSTNAME", val)

			' SPOUSE_MIDDLENAME; Type = System.String
			val = Me.SPOUSE_MIDDLENAME
			dfi.SetValueIfNotNull("SPOUSE_MIDDLENAME", val)

			' SPOUSE_MAIDENNAME; Type = System.String
			val = Me.SPOUSE_MAIDENNAME
			dfi.SetValueIfNotNull("SPOUSE_MAIDENNAME", val)

			' SPOUSE_NICKNAME; Type = System.String
			val = Me.SPOUSE_NICKNAME
			dfi.SetValueIfNotNull("SPOUSE_NICKNAME", val)

			' SPOUSE_TITLECODEID; Type = System.Nullable(Of System.Guid)
			val = Me.SPOUSE_TITLECODEID
			dfi.SetValueIfNotNull("SPOUSE_TITLECODEID", val)

			' SPOUSE_SUFFIXCODEID; Type = System.Nullable(Of System.Guid)
			val = Me.SPOUSE_SUFFIXCODEID
			dfi.SetValueIfNotNull("SPOUSE_SUFFIXCODEID", val)

			' SPOUSE_GENDERCODE; Type = ConstituentBatchRowEditForm5Data.SPOUSE_GENDERCODEVALUES
			val = Me.SPOUSE_GENDERCODE
			dfi.SetValueIfNotNull("SPOUSE_GENDERCODE", val)

			' SPOUSE_BIRTHDATE; Type = FuzzyDate
			val = Me.SPOUSE_BIRTHDATE.ToStorageString
			dfi.SetValueIfNotNull("SPOUSE_BIRTHDATE", val)

			' SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID; Type = System.Nullable(Of System.Guid)
			val = Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID
			dfi.SetValueIfNotNull("SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID", val)

			' SPOUSE_EMAILADDRESS_EMAILADDRESS; Type = System.String
			val = Me.SPOUSE_EMAILADDRESS_EMAILADDRESS
			dfi.SetValueIfNotNull("SPOUSE_EMAILADDRESS_EMAILADDRESS", val)

			' SPOUSE_COPY_ADDRESS; Type = System.Nullable(Of System.Boolean)
			val = Me.SPOUSE_COPY_ADDRESS
			dfi.SetValueIfNotNull("SPOUSE_COPY_ADDRESS", val)

			' SPOUSE_COPY_PHONENUMBER; Type = System.Nullable(Of System.Boolean)
			val = Me.SPOUSE_COPY_PHONENUMBER
			dfi.SetValueIfNotNull("SPOUSE_COPY_PHONENUMBER", val)

			' SPOUSE_COPY_EMAILADDRESS; Type = System.Nullable(Of System.Boolean)
			val = Me.SPOUSE_COPY_EMAILADDRESS
			dfi.SetValueIfNotNull("SPOUSE_COPY_EMAILADDRESS", val)

			' PRIMARYBUSINESSID; Type = System.Nullable(Of System.Guid)
			val = Me.PRIMARYBUSINESSID
			dfi.SetValueIfNotNull("PRIMARYBUSINESSID", val)

			' PRIMARYBUSINESS_RELATIONSHIPTYPECODEID; Type = System.Nullable(Of System.Guid)
			val = Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_RELATIONSHIPTYPECODEID", val)

			' PRIMARYBUSINESS_RECIPROCALTYPECODEID; Type = System.Nullable(Of System.Guid)
			val = Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_RECIPROCALTYPECODEID", val)

			' PRIMARYBUSINESS_KEYNAME; Type = System.String
			val = Me.PRIMARYBUSINESS_KEYNAME
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_KEYNAME", val)

			' PRIMARYBUSINESS_PHONE_PHONETYPECODEID; Type = System.Nullable(Of System.Guid)
			val = Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_PHONE_PHONETYPECODEID", val)

			' PRIMARYBUSINESS_PHONE_NUMBER; Type = System.String
			val = Me.PRIMARYBUSINESS_PHONE_NUMBER
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_PHONE_NUMBER", val)

			' PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID; Type = System.Nullable(Of System.Guid)
			val = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID", val)

			' PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS; Type = System.String
			val = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS", val)

			' PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID; Type = System.Nullable(Of System.Guid)
			val = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID", val)

			' PRIMARYBUSINESS_ADDRESS_COUNTRYID; Type = System.Nullable(Of System.Guid)
			val = Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_COUNTRYID", val)

			' PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK; Type = System.String
			val = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK", val)

			' PRIMARYBUSINESS_ADDRESS_CITY; Type = System.String
			val = Me.PRIMARYBUSINESS_ADDRESS_CITY
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_CITY", val)

			' PRIMARYBUSINESS_ADDRESS_STATEID; Type = System.Nullable(Of System.Guid)
			val = Me.PRIMARYBUSINESS_ADDRESS_STATEID
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_STATEID", val)

			' PRIMARYBUSINESS_ADDRESS_POSTCODE; Type = System.String
			val = Me.PRIMARYBUSINESS_ADDRESS_POSTCODE
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_POSTCODE", val)

			' PRIMARYBUSINESS_ADDRESS_CART; Type = System.String
			val = Me.PRIMARYBUSINESS_ADDRESS_CART
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_CART", val)

			' PRIMARYBUSINESS_ADDRESS_DPC; Type = System.String
			val = Me.PRIMARYBUSINESS_ADDRESS_DPC
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_DPC", val)

			' PRIMARYBUSINESS_ADDRESS_LOT; Type = System.String
			val = Me.PRIMARYBUSINESS_ADDRESS_LOT
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_LOT", val)

			' PRIMARYBUSINESS_ADDRESS_DONOTMAIL; Type = System.Nullable(Of System.Boolean)
			val = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_DONOTMAIL", val)

			' PRIMARYBUSINESS_INDUSTRYCODEID; Type = System.Nullable(Of System.Guid)
			val = Me.PRIMARYBUSINESS_INDUSTRYCODEID
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_INDUSTRYCODEID", val)

			' PRIMARYBUSINESS_NUMEMPLOYEES; Type = System.Nullable(Of System.Int32)
			val = Me.PRIMARYBUSINESS_NUMEMPLOYEES
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_NUMEMPLOYEES", val)

			' PRIMARYBUSINESS_NUMSUBSIDIARIES; Type = System.Nullable(Of System.Int32)
			val = Me.PRIMARYBUSINESS_NUMSUBSIDIARIES
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_NUMSUBSIDIARIES", val)

			' PRIMARYBUSINESS_WEBADDRESS; Type = System.String
			val = Me.PRIMARYBUSINESS_WEBADDRESS
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_WEBADDRESS", val)

			' PRIMARYBUSINESS_PARENTCORPID; Type = System.Nullable(Of System.Guid)
			val = Me.PRIMARYBUSINESS_PARENTCORPID
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_PARENTCORPID", val)

			' CONSTITUENCY; Type = ConstituentBatchRowEditForm5Data.CONSTITUENCY_DATAITEM()
			val = Me.CONSTITUENCY
			' Same rule as PHONES: Nothing omits the key, a zero-length array is sent as empty,
			' and entries must not be Nothing.
			If (Not val Is Nothing AndAlso Not val Is System.DBNull.Value) Then
				Dim list As New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				For Each x As ConstituentBatchRowEditForm5Data.CONSTITUENCY_DATAITEM In val
					Dim item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = x.BuildDataFormItemForSave
					list.Add(item)
				Next x
				val = list.ToArray
			End If
			dfi.SetValueIfNotNull("CONSTITUENCY", val)

			' INTEREST; Type = ConstituentBatchRowEditForm5Data.INTEREST_DATAITEM()
			val = Me.INTEREST
			If (Not val Is Nothing AndAlso Not val Is System.DBNull.Value) Then
				Dim list As New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				For Each x As ConstituentBatchRowEditForm5Data.INTEREST_DATAITEM In val
					Dim item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = x.BuildDataFormItemForSave
					list.Add(item)
				Next x
				val = list.ToArray
			End If
			dfi.SetValueIfNotNull("INTEREST", val)

			' CONSTIT_SECURITY_ATTRIBUTEID; Type = System.Nullable(Of System.Guid)
			val = Me.CONSTIT_SECURITY_ATTRIBUTEID
			dfi.SetValueIfNotNull("CONSTIT_SECURITY_ATTRIBUTEID", val)

			' GROUPTYPEID; Type = System.Nullable(Of System.Guid)
			val = Me.GROUPTYPEID
			dfi.SetValueIfNotNull("GROUPTYPEID", val)

			' GROUPSTARTDATE; Type = System.Nullable(Of System.DateTime)
			val = Me.GROUPSTARTDATE
			dfi.SetValueIfNotNull("GROUPSTARTDATE", val)

			' GROUPDESCRIPTION; Type = System.String
			val = Me.GROUPDESCRIPTION
			dfi.SetValueIfNotNull("GROUPDESCRIPTION", val)

			' GROUPMEMBERS; Type = ConstituentBatchRowEditForm5Data.GROUPMEMBERS_DATAITEM()
			val = Me.GROUPMEMBERS
			' Same rule as PHONES. Each member row writes only the keys it has values for.
			If (Not val Is Nothing AndAlso Not val Is System.DBNull.Value) Then
				Dim list As New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				For Each x As ConstituentBatchRowEditForm5Data.GROUPMEMBERS_DATAITEM In val
					Dim item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = x.BuildDataFormItemForSave
					list.Add(item)
				Next x
				val = list.ToArray
			End If
			dfi.SetValueIfNotNull("GROUPMEMBERS", val)

			' ADDRESS_DONOTMAILREASONCODEID; Type = System.Nullable(Of System.Guid)
			val = Me.ADDRESS_DONOTMAILREASONCODEID
			dfi.SetValueIfNotNull("ADDRESS_DONOTMAILREASONCODEID", val)

			' PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID; Type = System.Nullable(Of System.Guid)
			val = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID
			dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID", val)

			' EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID; Type = System.Nullable(Of System.Guid)
			val = Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID", val)

			' EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID; Type = System.Nullable(Of System.Guid)
			val = Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID", val)

			' EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID; Type = System.Nullable(Of System.Guid)
			val = Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID", val)

			' EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID; Type = System.Nullable(Of System.Guid)
			val = Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID", val)

			' EDUCATIONALHISTORY_PREFERREDCLASSYEAR; Type = System.Nullable(Of System.Int32)
			val = Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_PREFERREDCLASSYEAR", val)

			' EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID; Type = System.Nullable(Of System.Guid)
			val = Me.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID", val)

			' EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE; Type = FuzzyDate
			val = Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.ToStorageString
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE", val)

			' EDUCATIONALHISTORY_COMMENT; Type = System.String
			val = Me.EDUCATIONALHISTORY_COMMENT
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_COMMENT", val)

			' AFFILIATEDADDITIONALINFORMATION; Type = ConstituentBatchRowEditForm5Data.AFFILIATEDADDITIONALINFORMATION_DATAITEM()
			val = Me.AFFILIATEDADDITIONALINFORMATION
			If (Not val Is Nothing AndAlso Not val Is System.DBNull.Value) Then
				Dim list As New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				For Each x As ConstituentBatchRowEditForm5Data.AFFILIATEDADDITIONALINFORMATION_DATAITEM In val
					Dim item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = x.BuildDataFormItemForSave
					list.Add(item)
				Next x
				val = list.ToArray
			End If
			dfi.SetValueIfNotNull("AFFILIATEDADDITIONALINFORMATION", val)

			' UNAFFILIATEDADDITIONALINFORMATION; Type = ConstituentBatchRowEditForm5Data.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM()
			val = Me.UNAFFILIATEDADDITIONALINFORMATION
			If (Not val Is Nothing AndAlso Not val Is System.DBNull.Value) Then
				Dim list As New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				For Each x As ConstituentBatchRowEditForm5Data.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM In val
					Dim item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = x.BuildDataFormItemForSave
					list.Add(item)
				Next x
				val = list.ToArray
			End If
			dfi.SetValueIfNotNull("UNAFFILIATEDADDITIONALINFORMATION", val)

			' EDUCATIONALINVOLVEMENT; Type = ConstituentBatchRowEditForm5Data.EDUCATIONALINVOLVEMENT_DATAITEM()
			val = Me.EDUCATIONALINVOLVEMENT
			If (Not val Is Nothing AndAlso Not val Is System.DBNull.Value) Then
				Dim list As New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				For Each x As ConstituentBatchRowEditForm5Data.EDUCATIONALINVOLVEMENT_DATAITEM In val
					Dim item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = x.BuildDataFormItemForSave
					list.Add(item)
				Next x
				val = list.ToArray
			End If
			dfi.SetValueIfNotNull("EDUCATIONALINVOLVEMENT", val)

			' EDUCATIONALHISTORY_DATEGRADUATED; Type = FuzzyDate
			val = Me.EDUCATIONALHISTORY_DATEGRADUATED.ToStorageString
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_DATEGRADUATED", val)

			' EDUCATIONALHISTORY_DATELEFT; Type = FuzzyDate
			val = Me.EDUCATIONALHISTORY_DATELEFT.ToStorageString
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_DATELEFT", val)

			' EDUCATIONALHISTORY_LEVELCODEID; Type = System.Nullable(Of System.Guid)
			val = Me.EDUCATIONALHISTORY_LEVELCODEID
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_LEVELCODEID", val)

			' EDUCATIONALHISTORY_REASONCODEID; Type = System.Nullable(Of System.Guid)
			val = Me.EDUCATIONALHISTORY_REASONCODEID
			dfi.SetValueIfNotNull("EDUCATIONALHISTORY_REASONCODEID", val)

			' ALTERNATELOOKUPIDS; Type = ConstituentBatchRowEditForm5Data.ALTERNATELOOKUPIDS_DATAITEM()
			val = Me.ALTERNATELOOKUPIDS
			' Same rule as PHONES. Each entry is converted by its own BuildDataFormItemForSave.
			If (Not val Is Nothing AndAlso Not val Is System.DBNull.Value) Then
				Dim list As New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				For Each x As ConstituentBatchRowEditForm5Data.ALTERNATELOOKUPIDS_DATAITEM In val
					Dim item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = x.BuildDataFormItemForSave
					list.Add(item)
				Next x
				val = list.ToArray
			End If
			dfi.SetValueIfNotNull("ALTERNATELOOKUPIDS", val)

			Return dfi
		End Function

		''' <summary>
		''' Sets all the properties of the current instance based upon the values in the DataFormItem object.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			' Delegates to SetValues, so loading into an existing instance merges rather than
			' resets.
			Me.SetValues(dataFormItem)
		End Sub


	' Nested class for PHONES[] data item rows

    Public NotInheritable Class PHONES_DATAITEM

		' ID; Type = System.Nullable(Of System.Guid)

        Public Property ID As System.Nullable(Of System.Guid)

		' PHONETYPECODEID; Type = System.Nullable(Of System.Guid)

        Public Property PHONETYPECODEID As System.Nullable(Of System.Guid)

		' NUMBER; Type = System.String

        Public Property NUMBER As System.String

		' ISPRIMARY; Type = System.Nullable(Of System.Boolean)

        Public Property ISPRIMARY As System.Nullable(Of System.Boolean)

		' SEQUENCE; Type = System.Nullable(Of System.Int32)

        Public Property SEQUENCE As System.Nullable(Of System.Int32)

		''' <summary>
		''' Sets all the properties of the current instance based upon the values in the DataFormItem object.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			' Always called on a new instance from the parent's loader, so a key the entry lacks
			' leaves that property Nothing.
			Dim val As Object = Nothing
			Dim dff As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim guidValue As System.Guid
			Dim stringValue As String
			Dim booleanValue As Boolean

			' ID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("ID", guidValue) = True) Then
				Me.ID = guidValue
			End If

			' PHONETYPECODEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("PHONETYPECODEID", guidValue) = True) Then
				Me.PHONETYPECODEID = guidValue
			End If

			' NUMBER; Type = System.String
			stringValue = Nothing
			If (dfi.TryGetValueForPropertyAssignment("NUMBER", stringValue) = True) Then
				Me.NUMBER = stringValue
			End If

			' ISPRIMARY; Type = System.Nullable(Of System.Boolean)
			booleanValue = False
			If (dfi.TryGetValueForPropertyAssignment("ISPRIMARY", booleanValue) = True) Then
				Me.ISPRIMARY = booleanValue
			End If

			' SEQUENCE; Type = System.Nullable(Of System.Int32)
			val = Nothing
			dff = Nothing
			' Each phone's own position value, read the same two ways as the row-level integers.
			If (dfi.TryGetValue("SEQUENCE", dff) = True) Then
				If (dff Is Nothing) Then
				ElseIf (dff.Value Is Nothing OrElse dff.Value Is System.DBNull.Value) Then
				Else
					val = dff.Value
					If (Not val Is Nothing AndAlso Not val Is System.DBNull.Value) Then
						If (TypeOf (val) Is String) Then
						Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CType(val, String))
						Else
						Me.SEQUENCE = CType(val, System.Nullable(Of Int32))
					End If
				End If
				End If
			End If

		End Sub

		''' <summary>
		''' Builds a DataFormItem object holding the properties of the current instance, for saving to the server.
		''' </summary>
        Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			' Only the keys whose values are not Nothing are written, so an unset ID is omitted
			' and not sent as an empty Guid.
			Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim val As Object = Nothing

			' ID; Type = System.Nullable(Of System.Guid)
			val = Me.ID
			dfi.SetValueIfNotNull("ID", val)

			' PHONETYPECODEID; Type = System.Nullable(Of System.Guid)
			val = Me.PHONETYPECODEID
			dfi.SetValueIfNotNull("PHONETYPECODEID", val)

			' NUMBER; Type = System.String
			val = Me.NUMBER
			dfi.SetValueIfNotNull("NUMBER", val)

			' ISPRIMARY; Type = System.Nullable(Of System.Boolean)
			val = Me.ISPRIMARY
			dfi.SetValueIfNotNull("ISPRIMARY", val)

			' SEQUENCE; Type = System.Nullable(Of System.Int32)
			val = Me.SEQUENCE
			dfi.SetValueIfNotNull("SEQUENCE", val)

			Return dfi
		End Function

	End Class

	' Nested class for CONSTITUENCY[] data item rows

    Public NotInheritable Class CONSTITUENCY_DATAITEM

		' ID; Type = System.Nullable(Of System.Guid)

        Public Property ID As System.Nullable(Of System.Guid)

		' CONSTITUENCYCODEID; Type = System.Nullable(Of System.Guid)

        Public Property CONSTITUENCYCODEID As System.Nullable(Of System.Guid)

		' DATEFROM; Type = System.Nullable(Of System.DateTime)

        Public Property DATEFROM As System.Nullable(Of System.DateTime)

		' DATETO; Type = System.Nullable(Of System.DateTime)

        Public Property DATETO As System.Nullable(Of System.DateTime)

		''' <summary>
		''' Sets all the properties of the current instance based upon the values in the DataFormItem object.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim val As Object = Nothing
			Dim dff As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim guidValue As System.Guid

			' ID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("ID", guidValue) = True) Then
				Me.ID = guidValue
			End If

			' CONSTITUENCYCODEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("CONSTITUENCYCODEID", guidValue) = True) Then
				Me.CONSTITUENCYCODEID = guidValue
			End If

			' DATEFROM; Type = System.Nullable(Of System.DateTime)
			Dim datefromNullableValue As New System.Nullable(Of System.DateTime)
			' Here DATEFROM is a plain Nullable DateTime, while EDUCATIONALINVOLVEMENT_DATAITEM
			' uses the same key name as a FuzzyDate.
			If (dfi.TryGetValueForPropertyAssignment("DATEFROM", datefromNullableValue) = True) Then
				Me.DATEFROM = datefromNullableValue
			End If

			' DATETO; Type = System.Nullable(Of System.DateTime)
			Dim datetoNullableValue As New System.Nullable(Of System.DateTime)
			If (dfi.TryGetValueForPropertyAssignment("DATETO", datetoNullableValue) = True) Then
				Me.DATETO = datetoNullableValue
			End If

		End Sub

		''' <summary>
		''' Builds a DataFormItem object holding the properties of the current instance, for saving to the server.
		''' </summary>
        Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim val As Object = Nothing

			' ID; Type = System.Nullable(Of System.Guid)
			val = Me.ID
			dfi.SetValueIfNotNull("ID", val)

			' CONSTITUENCYCODEID; Type = System.Nullable(Of System.Guid)
			val = Me.CONSTITUENCYCODEID
			dfi.SetValueIfNotNull("CONSTITUENCYCODEID", val)

			' DATEFROM; Type = System.Nullable(Of System.DateTime)
			val = Me.DATEFROM
			' Saved as a DateTime value, not as a storage string like the FuzzyDate fields.
			dfi.SetValueIfNotNull("DATEFROM", val)

			' DATETO; Type = System.Nullable(Of System.DateTime)
			val = Me.DATETO
			dfi.SetValueIfNotNull("DATETO", val)

			Return dfi
		End Function

	End Class

	' Nested class for INTEREST[] data item rows

    Public NotInheritable Class INTEREST_DATAITEM

		' ID; Type = System.Nullable(Of System.Guid)

        Public Property ID As System.Nullable(Of System.Guid)

		' CONSTITUENTINTERESTCODEID; Type = System.Nullable(Of System.Guid)

        Public Property CONSTITUENTINTERESTCODEID As System.Nullable(Of System.Guid)

		' NOTE; Type = System.String

        Public Property NOTE As System.String

		''' <summary>
		''' Sets all the properties of the current instance based upon the values in the DataFormItem object.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim val As Object = Nothing
			Dim dff As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim guidValue As System.Guid
			Dim stringValue As String

			' ID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("ID", guidValue) = True) Then
				Me.ID = guidValue
			End If

			' CONSTITUENTINTERESTCODEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("CONSTITUENTINTERESTCODEID", guidValue) = True) Then
				Me.CONSTITUENTINTERESTCODEID = guidValue
			End If

			' NOTE; Type = System.String
			stringValue = Nothing
			If (dfi.TryGetValueForPropertyAssignment("NOTE", stringValue) = True) Then
				Me.NOTE = stringValue
			End If

		End Sub

		''' <summary>
		''' Builds a DataFormItem object holding the properties of the current instance, for saving to the server.
		''' </summary>
        Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim val As Object = Nothing

			' ID; Type = System.Nullable(Of System.Guid)
			val = Me.ID
			dfi.SetValueIfNotNull("ID", val)

			' CONSTITUENTINTERESTCODEID; Type = System.Nullable(Of System.Guid)
			val = Me.CONSTITUENTINTERESTCODEID
			dfi.SetValueIfNotNull("CONSTITUENTINTERESTCODEID", val)

			' NOTE; Type = System.String
			val = Me.NOTE
			dfi.SetValueIfNotNull("NOTE", val)

			Return dfi
		End Function

	End Class

	' Nested class for GROUPMEMBERS[] data item rows

    Public NotInheritable Class GROUPMEMBERS_DATAITEM

		' CONSTITUENTID; Type = System.Nullable(Of System.Guid)

        Public Property CONSTITUENTID As System.Nullable(Of System.Guid)

		' ISPRIMARY; Type = System.Nullable(Of System.Boolean)

        Public Property ISPRIMARY As System.Nullable(Of System.Boolean)

		''' <summary>
		''' Sets all the properties of the current instance based upon the values in the DataFormItem object.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim val As Object = Nothing
			Dim dff As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim guidValue As System.Guid
			Dim booleanValue As Boolean

			' CONSTITUENTID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			' Unlike the other row types, a group member carries no ID key, only the constituent
			' and the primary flag.
			If (dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", guidValue) = True) Then
				Me.CONSTITUENTID = guidValue
			End If

			' ISPRIMARY; Type = System.Nullable(Of System.Boolean)
			booleanValue = False
			If (dfi.TryGetValueForPropertyAssignment("ISPRIMARY", booleanValue) = True) Then
				Me.ISPRIMARY = booleanValue
			End If

		End Sub

		''' <summary>
		''' Builds a DataFormItem object holding the properties of the current instance, for saving to the server.
		''' </summary>
        Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim val As Object = Nothing

			' CONSTITUENTID; Type = System.Nullable(Of System.Guid)
			val = Me.CONSTITUENTID
			dfi.SetValueIfNotNull("CONSTITUENTID", val)

			' ISPRIMARY; Type = System.Nullable(Of System.Boolean)
			val = Me.ISPRIMARY
			dfi.SetValueIfNotNull("ISPRIMARY", val)

			Return dfi
		End Function

	End Class

	' Nested class for AFFILIATEDADDITIONALINFORMATION[] data item rows

    Public NotInheritable Class AFFILIATEDADDITIONALINFORMATION_DATAITEM

		' ID; Type = System.Nullable(Of System.Guid)

        Public Property ID As System.Nullable(Of System.Guid)

		' ACADEMICCATALOGCOLLEGEID; Type = System.Nullable(Of System.Guid)

        Public Property ACADEMICCATALOGCOLLEGEID As System.Nullable(Of System.Guid)

		' ACADEMICCATALOGDEPARTMENTID; Type = System.Nullable(Of System.Guid)

        Public Property ACADEMICCATALOGDEPARTMENTID As System.Nullable(Of System.Guid)

		' ACADEMICCATALOGDEGREETYPEID; Type = System.Nullable(Of System.Guid)

        Public Property ACADEMICCATALOGDEGREETYPEID As System.Nullable(Of System.Guid)

		''' <summary>
		''' Sets all the properties of the current instance based upon the values in the DataFormItem object.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim val As Object = Nothing
			Dim dff As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim guidValue As System.Guid

			' ID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("ID", guidValue) = True) Then
				Me.ID = guidValue
			End If

			' ACADEMICCATALOGCOLLEGEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGCOLLEGEID", guidValue) = True) Then
				Me.ACADEMICCATALOGCOLLEGEID = guidValue
			End If

			' ACADEMICCATALOGDEPARTMENTID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGDEPARTMENTID", guidValue) = True) Then
				Me.ACADEMICCATALOGDEPARTMENTID = guidValue
			End If

			' ACADEMICCATALOGDEGREETYPEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGDEGREETYPEID", guidValue) = True) Then
				Me.ACADEMICCATALOGDEGREETYPEID = guidValue
			End If

		End Sub

		''' <summary>
		''' Builds a DataFormItem object holding the properties of the current instance, for saving to the server.
		''' </summary>
        Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim val As Object = Nothing

			' ID; Type = System.Nullable(Of System.Guid)
			val = Me.ID
			dfi.SetValueIfNotNull("ID", val)

			' ACADEMICCATALOGCOLLEGEID; Type = System.Nullable(Of System.Guid)
			val = Me.ACADEMICCATALOGCOLLEGEID
			dfi.SetValueIfNotNull("ACADEMICCATALOGCOLLEGEID", val)

			' ACADEMICCATALOGDEPARTMENTID; Type = System.Nullable(Of System.Guid)
			val = Me.ACADEMICCATALOGDEPARTMENTID
			dfi.SetValueIfNotNull("ACADEMICCATALOGDEPARTMENTID", val)

			' ACADEMICCATALOGDEGREETYPEID; Type = System.Nullable(Of System.Guid)
			val = Me.ACADEMICCATALOGDEGREETYPEID
			dfi.SetValueIfNotNull("ACADEMICCATALOGDEGREETYPEID", val)

			Return dfi
		End Function

	End Class

	' Nested class for UNAFFILIATEDADDITIONALINFORMATION[] data item rows

    Public NotInheritable Class UNAFFILIATEDADDITIONALINFORMATION_DATAITEM

		' ID; Type = System.Nullable(Of System.Guid)

        Public Property ID As System.Nullable(Of System.Guid)

		' EDUCATIONALCOLLEGECODEID; Type = System.Nullable(Of System.Guid)

        Public Property EDUCATIONALCOLLEGECODEID As System.Nullable(Of System.Guid)

		' EDUCATIONALDEPARTMENTCODEID; Type = System.Nullable(Of System.Guid)

        Public Property EDUCATIONALDEPARTMENTCODEID As System.Nullable(Of System.Guid)

		' EDUCATIONALDEGREETYPECODEID; Type = System.Nullable(Of System.Guid)

        Public Property EDUCATIONALDEGREETYPECODEID As System.Nullable(Of System.Guid)

		''' <summary>
		''' Sets all the properties of the current instance based upon the values in the DataFormItem object.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim val As Object = Nothing
			Dim dff As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim guidValue As System.Guid

			' ID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("ID", guidValue) = True) Then
				Me.ID = guidValue
			End If

			' EDUCATIONALCOLLEGECODEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALCOLLEGECODEID", guidValue) = True) Then
				Me.EDUCATIONALCOLLEGECODEID = guidValue
			End If

			' EDUCATIONALDEPARTMENTCODEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALDEPARTMENTCODEID", guidValue) = True) Then
				Me.EDUCATIONALDEPARTMENTCODEID = guidValue
			End If

			' EDUCATIONALDEGREETYPECODEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALDEGREETYPECODEID", guidValue) = True) Then
				Me.EDUCATIONALDEGREETYPECODEID = guidValue
			End If

		End Sub

		''' <summary>
		''' Builds a DataFormItem object holding the properties of the current instance, for saving to the server.
		''' </summary>
        Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim val As Object = Nothing

			' ID; Type = System.Nullable(Of System.Guid)
			val = Me.ID
			dfi.SetValueIfNotNull("ID", val)

			' EDUCATIONALCOLLEGECODEID; Type = System.Nullable(Of System.Guid)
			val = Me.EDUCATIONALCOLLEGECODEID
			dfi.SetValueIfNotNull("EDUCATIONALCOLLEGECODEID", val)

			' EDUCATIONALDEPARTMENTCODEID; Type = System.Nullable(Of System.Guid)
			val = Me.EDUCATIONALDEPARTMENTCODEID
			dfi.SetValueIfNotNull("EDUCATIONALDEPARTMENTCODEID", val)

			' EDUCATIONALDEGREETYPECODEID; Type = System.Nullable(Of System.Guid)
			val = Me.EDUCATIONALDEGREETYPECODEID
			dfi.SetValueIfNotNull("EDUCATIONALDEGREETYPECODEID", val)

			Return dfi
		End Function

	End Class

	' Nested class for EDUCATIONALINVOLVEMENT[] data item rows

    Public NotInheritable Class EDUCATIONALINVOLVEMENT_DATAITEM

		' ID; Type = System.Nullable(Of System.Guid)

        Public Property ID As System.Nullable(Of System.Guid)

		' EDUCATIONALINVOLVEMENTTYPECODEID; Type = System.Nullable(Of System.Guid)

        Public Property EDUCATIONALINVOLVEMENTTYPECODEID As System.Nullable(Of System.Guid)

		' NAME; Type = System.String

        Public Property NAME As System.String

		' DATEFROM; Type = FuzzyDate

        Public Property DATEFROM As FuzzyDate

		' DATETO; Type = FuzzyDate

        Public Property DATETO As FuzzyDate

		' EDUCATIONALINSTITUTIONID; Type = System.Nullable(Of System.Guid)

        Public Property EDUCATIONALINSTITUTIONID As System.Nullable(Of System.Guid)

		' COMMENT; Type = System.String

        Public Property COMMENT As System.String

		' EDUCATIONALINVOLVEMENTAWARDCODEID; Type = System.Nullable(Of System.Guid)

        Public Property EDUCATIONALINVOLVEMENTAWARDCODEID As System.Nullable(Of System.Guid)

		''' <summary>
		''' Sets all the properties of the current instance based upon the values in the DataFormItem object.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim val As Object = Nothing
			Dim dff As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim guidValue As System.Guid
			Dim stringValue As String

			' ID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("ID", guidValue) = True) Then
				Me.ID = guidValue
			End If

			' EDUCATIONALINVOLVEMENTTYPECODEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALINVOLVEMENTTYPECODEID", guidValue) = True) Then
				Me.EDUCATIONALINVOLVEMENTTYPECODEID = guidValue
			End If

			' NAME; Type = System.String
			stringValue = Nothing
			If (dfi.TryGetValueForPropertyAssignment("NAME", stringValue) = True) Then
				Me.NAME = stringValue
			End If

			' DATEFROM; Type = FuzzyDate
			val = Nothing
			dff = Nothing
			' The same key name as in CONSTITUENCY_DATAITEM, but read as a FuzzyDate with the
			' string and typed branches.
			If (dfi.TryGetValue("DATEFROM", dff) = True) Then
				If (dff Is Nothing) Then
				ElseIf (dff.Value Is Nothing OrElse dff.Value Is System.DBNull.Value) Then
				Else
					val = dff.Value
					If (Not val Is Nothing AndAlso Not val Is System.DBNull.Value) Then
						If (TypeOf (val) Is String) Then
						Me.DATEFROM = DataListUtility.DataListStringValueToFuzzyDate(CType(val, String))
						Else
						Me.DATEFROM = CType(val, FuzzyDate)
					End If
				End If
				End If
			End If

			' DATETO; Type = FuzzyDate
			val = Nothing
			dff = Nothing
			If (dfi.TryGetValue("DATETO", dff) = True) Then
				If (dff Is Nothing) Then
				ElseIf (dff.Value Is Nothing OrElse dff.Value Is System.DBNull.Value) Then
				Else
					val = dff.Value
					If (Not val Is Nothing AndAlso Not val Is System.DBNull.Value) Then
						If (TypeOf (val) Is String) Then
						Me.DATETO = DataListUtility.DataListStringValueToFuzzyDate(CType(val, String))
						Else
						Me.DATETO = CType(val, FuzzyDate)
					End If
				End If
				End If
			End If

			' EDUCATIONALINSTITUTIONID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALINSTITUTIONID", guidValue) = True) Then
				Me.EDUCATIONALINSTITUTIONID = guidValue
			End If

			' COMMENT; Type = System.String
			stringValue = Nothing
			If (dfi.TryGetValueForPropertyAssignment("COMMENT", stringValue) = True) Then
				Me.COMMENT = stringValue
			End If

			' EDUCATIONALINVOLVEMENTAWARDCODEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALINVOLVEMENTAWARDCODEID", guidValue) = True) Then
				Me.EDUCATIONALINVOLVEMENTAWARDCODEID = guidValue
			End If

		End Sub

		''' <summary>
		''' Builds a DataFormItem object holding the properties of the current instance, for saving to the server.
		''' </summary>
        Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim val As Object = Nothing

			' ID; Type = System.Nullable(Of System.Guid)
			val = Me.ID
			dfi.SetValueIfNotNull("ID", val)

			' EDUCATIONALINVOLVEMENTTYPECODEID; Type = System.Nullable(Of System.Guid)
			val = Me.EDUCATIONALINVOLVEMENTTYPECODEID
			dfi.SetValueIfNotNull("EDUCATIONALINVOLVEMENTTYPECODEID", val)

			' NAME; Type = System.String
			val = Me.NAME
			dfi.SetValueIfNotNull("NAME", val)

			' DATEFROM; Type = FuzzyDate
			val = Me.DATEFROM.ToStorageString
			' Saved as the FuzzyDate storage string, unlike the DateTime DATEFROM of constituency
			' rows.
			dfi.SetValueIfNotNull("DATEFROM", val)

			' DATETO; Type = FuzzyDate
			val = Me.DATETO.ToStorageString
			dfi.SetValueIfNotNull("DATETO", val)

			' EDUCATIONALINSTITUTIONID; Type = System.Nullable(Of System.Guid)
			val = Me.EDUCATIONALINSTITUTIONID
			dfi.SetValueIfNotNull("EDUCATIONALINSTITUTIONID", val)

			' COMMENT; Type = System.String
			val = Me.COMMENT
			dfi.SetValueIfNotNull("COMMENT", val)

			' EDUCATIONALINVOLVEMENTAWARDCODEID; Type = System.Nullable(Of System.Guid)
			val = Me.EDUCATIONALINVOLVEMENTAWARDCODEID
			dfi.SetValueIfNotNull("EDUCATIONALINVOLVEMENTAWARDCODEID", val)

			Return dfi
		End Function

	End Class

	' Nested class for ALTERNATELOOKUPIDS[] data item rows

    Public NotInheritable Class ALTERNATELOOKUPIDS_DATAITEM

		' ID; Type = System.Nullable(Of System.Guid)

        Public Property ID As System.Nullable(Of System.Guid)

		' ALTERNATELOOKUPIDTYPECODEID; Type = System.Nullable(Of System.Guid)

        Public Property ALTERNATELOOKUPIDTYPECODEID As System.Nullable(Of System.Guid)

		' ALTERNATELOOKUPID; Type = System.String

        Public Property ALTERNATELOOKUPID As System.String

		''' <summary>
		''' Sets all the properties of the current instance based upon the values in the DataFormItem object.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim val As Object = Nothing
			Dim dff As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim guidValue As System.Guid
			Dim stringValue As String

			' ID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			' Loaded into a new instance per entry, so a missing ID stays Nothing and is omitted
			' again on save.
			If (dfi.TryGetValueForPropertyAssignment("ID", guidValue) = True) Then
				Me.ID = guidValue
			End If

			' ALTERNATELOOKUPIDTYPECODEID; Type = System.Nullable(Of System.Guid)
			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPIDTYPECODEID", guidValue) = True) Then
				Me.ALTERNATELOOKUPIDTYPECODEID = guidValue
			End If

			' ALTERNATELOOKUPID; Type = System.String
			stringValue = Nothing
			If (dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPID", stringValue) = True) Then
				Me.ALTERNATELOOKUPID = stringValue
			End If

		End Sub

		''' <summary>
		''' Builds a DataFormItem object holding the properties of the current instance, for saving to the server.
		''' </summary>
        Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim val As Object = Nothing

			' ID; Type = System.Nullable(Of System.Guid)
			val = Me.ID
			dfi.SetValueIfNotNull("ID", val)

			' ALTERNATELOOKUPIDTYPECODEID; Type = System.Nullable(Of System.Guid)
			val = Me.ALTERNATELOOKUPIDTYPECODEID
			dfi.SetValueIfNotNull("ALTERNATELOOKUPIDTYPECODEID", val)

			' ALTERNATELOOKUPID; Type = System.String
			val = Me.ALTERNATELOOKUPID
			dfi.SetValueIfNotNull("ALTERNATELOOKUPID", val)

			Return dfi
		End Function

	End Class

	End Class

End Namespace
