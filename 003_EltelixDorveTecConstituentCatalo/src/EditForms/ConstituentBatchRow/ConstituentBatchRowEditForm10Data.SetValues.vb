' Copies field values from a DataForms.DataFormItem into the properties of this partial data
' class, one named field at a time. Byte, String, Guid, Boolean and Nullable(Of DateTime) fields
' use TryGetValueForPropertyAssignment. Fuzzy dates, month-day values, integers and decimals are
' fetched as raw values with TryGetValue, then either parsed from a string through DataListUtility
' or cast directly. Collection fields build one child data item per nested DataFormItem, and each
' child's own SetValues fills it, so nested rows are filled the same way as the parent. A property
' is written only when its field is found, so fields missing from the item leave the property with
' the value it already had.
#Region "Imports"

Imports System.Xml.Serialization

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.DataLists

#End Region

Namespace EditForms.ConstituentBatchRow
	
	Partial Public NotInheritable Class ConstituentBatchRowEditForm10Data
		Inherits Eltelix.DorveTec.WebAPI.EditFormData
		
		''' <summary>
		''' Reads every field this class handles from dfi and assigns it to the property of the same
		''' name. When a lookup reports False, that property is left unchanged. As a result, calling
		''' this on an instance that already holds data overwrites only the fields present in dfi.
		''' The local temporaries are shared by all fields of the same kind, and most are reset just
		''' before each lookup.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataForms.DataFormItem)
			' used in various DataFormItem To DataListPropertySource.SetValue calls
			Dim blnValue As Boolean
			' Receives the raw numeric code of enum-backed fields. The value is read as a Byte and
			' only afterwards cast to the enum type that matches the field.
			Dim byteValue As Byte
			' Shared by every plain date-time field and not reset between them. Each property is
			' written only when its own lookup returns True, so a value left over from an earlier
			' field never reaches a later property.
			Dim nullableDateTimeValue As Nullable(Of DateTime)
			
			' used in DataFormItem.TryGetValue calls
			Dim dff As DataForms.DataFormFieldValue
			
			' used for Guid value types with DataFormItem.TryGetValueForPropertyAssignment Or DataFormItem.TryGetValue
			Dim guidValue As Guid
			
			' used for string values with DataFormItem.TryGetValueForPropertyAssignment Or DataFormItem.TryGetValue
			Dim stringValue As System.String
			
			' used in DataFormItem.TryGetValue calls
			Dim dfValue As System.Object = Nothing
			
			' safely reset all temp values used for retrieving data
			dff = Nothing
			' Sets starting values for the first String and Byte lookups. The same reset is
			' repeated before each later lookup, so every attempt begins from a known value.
			stringValue = Nothing
			byteValue = 0
			
			' The field arrives as a Byte and is converted with CType, which does no range check.
			' A byte equal to the underlying value of an ISORGANIZATIONVALUES member becomes that
			' member. Any other byte, such as 7 when no member has that value, is stored as an
			' unnamed enum value with the same number.
			If dfi.TryGetValueForPropertyAssignment("ISORGANIZATION", byteValue) Then
				ISORGANIZATION = CType(byteValue, ISORGANIZATIONVALUES)
			End If
			
			stringValue = Nothing
			' String fields follow one pattern: reset stringValue, look the field up by key, and
			' copy only on success. If the key is absent, KEYNAME keeps its earlier value instead
			' of being cleared to Nothing.
			If dfi.TryGetValueForPropertyAssignment("KEYNAME", stringValue) Then
				KEYNAME = stringValue
			End If
			
			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("FIRSTNAME", stringValue) Then
				FIRSTNAME = stringValue
			End If
			
			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("MIDDLENAME", stringValue) Then
				MIDDLENAME = stringValue
			End If
			
			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("MAIDENNAME", stringValue) Then
				MAIDENNAME = stringValue
			End If
			
			stringValue = Nothing
			' The name-part fields are read as independent lookups. Nothing here checks them
			' against each other or against ISORGANIZATION, so any subset can arrive and be
			' stored.
			If dfi.TryGetValueForPropertyAssignment("NICKNAME", stringValue) Then
				NICKNAME = stringValue
			End If
			
			guidValue = Guid.Empty
			' Guid fields are reset to Guid.Empty before each lookup and copied only when the
			' lookup succeeds, just like the string fields. TITLECODEID and SUFFIXCODEID are read
			' separately from TITLE2CODEID and SUFFIX2CODEID, which are read much later.
			If dfi.TryGetValueForPropertyAssignment("TITLECODEID", guidValue) Then
				TITLECODEID = guidValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SUFFIXCODEID", guidValue) Then
				SUFFIXCODEID = guidValue
			End If
			
			' safely reset all temp values used for retrieving data
			dfValue = Nothing
			dff = Nothing
			
			' Fuzzy dates are read through the raw field value rather than the typed lookup and
			' are converted by hand. A String is parsed by
			' DataListUtility.DataListStringValueToFuzzyDate. Any other non-null value is cast to
			' FuzzyDate with CType, which throws at run time if the boxed value cannot be
			' converted to that type.
			If dfi.TryGetValue("BIRTHDATE", dff) Then
				If dff IsNot Nothing Then
					dfValue = dff.Value
					
					' Both Nothing and DBNull.Value mean no value. In either case BIRTHDATE keeps
					' its current value instead of being cleared, and the same holds for every
					' field read through this raw-value pattern below.
					If dfValue IsNot Nothing AndAlso dfValue IsNot DBNull.Value Then
						If TypeOf dfValue Is String Then
							BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(dfValue, System.String))
						Else
							BIRTHDATE = CType(dfValue, FuzzyDate)
						End If
					End If
				End If
			End If
			
			byteValue = 0
			' Uses the same Byte-to-enum conversion as ISORGANIZATION, this time into
			' GENDERCODEVALUES. The byteValue reset just above gives this lookup a starting value
			' of zero rather than the organization code.
			If dfi.TryGetValueForPropertyAssignment("GENDERCODE", byteValue) Then
				GENDERCODE = CType(byteValue, GENDERCODEVALUES)
			End If
			
			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("WEBADDRESS", stringValue) Then
				WEBADDRESS = stringValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("INDUSTRYCODEID", guidValue) Then
				INDUSTRYCODEID = guidValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PARENTCORPID", guidValue) Then
				PARENTCORPID = guidValue
			End If
			
			' safely reset all temp values used for retrieving data
			dfValue = Nothing
			dff = Nothing
			
			' Integer fields use the raw-value pattern. A string is passed to
			' DataListUtility.DataListStringValueToInt, while a boxed Integer such as 250 is
			' unboxed by CType into a Nullable(Of Integer) holding 250. A missing, Nothing or
			' DBNull value leaves NUMEMPLOYEES untouched rather than setting it to Nothing.
			If dfi.TryGetValue("NUMEMPLOYEES", dff) Then
				If dff IsNot Nothing Then
					dfValue = dff.Value
					
					If dfValue IsNot Nothing AndAlso dfValue IsNot DBNull.Value Then
						If TypeOf dfValue Is String Then
							NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(CType(dfValue, System.String))
						Else
							NUMEMPLOYEES = CType(dfValue, System.Nullable(Of Integer))
						End If
					End If
				End If
			End If
			
			' safely reset all temp values used for retrieving data
			dfValue = Nothing
			dff = Nothing
			
			' Handled exactly like NUMEMPLOYEES, but with its own TryGetValue, so the two counts
			' are independent: either may be present while the other keeps its earlier value.
			If dfi.TryGetValue("NUMSUBSIDIARIES", dff) Then
				If dff IsNot Nothing Then
					dfValue = dff.Value
					
					If dfValue IsNot Nothing AndAlso dfValue IsNot DBNull.Value Then
						If TypeOf dfValue Is String Then
							NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(CType(dfValue, System.String))
						Else
							NUMSUBSIDIARIES = CType(dfValue, System.Nullable(Of Integer))
						End If
					End If
				End If
			End If
			
			guidValue = Guid.Empty
			' Each ADDRESS_ field that follows is looked up on its own. A partial address, such as
			' a city with no country, is therefore copied as it comes, with no cross-field check
			' in this method.
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSTYPECODEID", guidValue) Then
				ADDRESS_ADDRESSTYPECODEID = guidValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_COUNTRYID", guidValue) Then
				ADDRESS_COUNTRYID = guidValue
			End If
			
			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSBLOCK", stringValue) Then
				ADDRESS_ADDRESSBLOCK = stringValue
			End If
			
			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_CITY", stringValue) Then
				ADDRESS_CITY = stringValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATEID", guidValue) Then
				ADDRESS_STATEID = guidValue
			End If
			
			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_POSTCODE", stringValue) Then
				ADDRESS_POSTCODE = stringValue
			End If
			
			blnValue = False
			' Boolean fields start from False before the lookup and are copied only on success. An
			' absent ADDRESS_DONOTMAIL therefore keeps the property's prior value rather than
			' forcing it to False.
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_DONOTMAIL", blnValue) Then
				ADDRESS_DONOTMAIL = blnValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_COUNTYCODEID", guidValue) Then
				ADDRESS_COUNTYCODEID = guidValue
			End If
			
			blnValue = False
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_OMITFROMVALIDATION", blnValue) Then
				ADDRESS_OMITFROMVALIDATION = blnValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_CONGRESSIONALDISTRICTCODEID", guidValue) Then
				ADDRESS_CONGRESSIONALDISTRICTCODEID = guidValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATEHOUSEDISTRICTCODEID", guidValue) Then
				ADDRESS_STATEHOUSEDISTRICTCODEID = guidValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATESENATEDISTRICTCODEID", guidValue) Then
				ADDRESS_STATESENATEDISTRICTCODEID = guidValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_LOCALPRECINCTCODEID", guidValue) Then
				ADDRESS_LOCALPRECINCTCODEID = guidValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_INFOSOURCECODEID", guidValue) Then
				ADDRESS_INFOSOURCECODEID = guidValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_REGIONCODEID", guidValue) Then
				ADDRESS_REGIONCODEID = guidValue
			End If
			
			' Plain date-time fields go straight into a Nullable(Of DateTime) through the typed
			' lookup, so, unlike BIRTHDATE, no string parsing happens in this method for them.
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_LASTVALIDATIONATTEMPTDATE", nullableDateTimeValue) Then
				ADDRESS_LASTVALIDATIONATTEMPTDATE = nullableDateTimeValue
			End If
			
			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_VALIDATIONMESSAGE", stringValue) Then
				ADDRESS_VALIDATIONMESSAGE = stringValue
			End If
			
			' safely reset all temp values used for retrieving data
			dfValue = Nothing
			dff = Nothing
			
			' Same integer conversion as NUMEMPLOYEES: string input goes through
			' DataListStringValueToInt, and any other non-null value is cast to Nullable(Of
			' Integer).
			If dfi.TryGetValue("ADDRESS_CERTIFICATIONDATA", dff) Then
				If dff IsNot Nothing Then
					dfValue = dff.Value
					
					If dfValue IsNot Nothing AndAlso dfValue IsNot DBNull.Value Then
						If TypeOf dfValue Is String Then
							ADDRESS_CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CType(dfValue, System.String))
						Else
							ADDRESS_CERTIFICATIONDATA = CType(dfValue, System.Nullable(Of Integer))
						End If
					End If
				End If
			End If
			
			' safely reset all temp values used for retrieving data
			dfValue = Nothing
			dff = Nothing
			
			' Collection fields take a longer path. The raw value is fetched and its Items member
			' is read, then each nested DataFormItem becomes a new PHONES_DATAITEM filled by that
			' item's own SetValues. The results are gathered in a List and stored as an array,
			' which replaces any previous PHONES array as a whole rather than adding to it.
			If dfi.TryGetValue("PHONES", dff) Then
				If dff IsNot Nothing Then
					dfValue = dff.Value
					
					If dfValue IsNot Nothing AndAlso dfValue IsNot DBNull.Value Then
						' dfValue is typed Object, so this Items access is late bound and resolved
						' at run time; a value without an Items member raises a
						' MissingMemberException here. The result replaces dfValue, which is why
						' the Nothing check runs again on the next line.
						dfValue = dfValue.Items
						
						If dfValue IsNot Nothing Then
							Dim tempList_PHONES As New List(Of ConstituentBatchRowEditForm10Data.PHONES_DATAITEM)
							' Each element is cast to DataForms.DataFormItem as the loop reads it,
							' so an element of another type throws InvalidCastException partway
							' through. Because PHONES is assigned only after the loop, such a
							' failure leaves the property as it was.
							For Each childItem As DataForms.DataFormItem In CType(dfValue, System.Collections.IEnumerable)
								Dim tempItem_PHONES As New ConstituentBatchRowEditForm10Data.PHONES_DATAITEM()
								tempItem_PHONES.SetValues(childItem)
								tempList_PHONES.Add(tempItem_PHONES)
							Next
							' An Items collection with no elements still reaches this point and
							' produces a zero-length array. That differs from a missing or null
							' field, which leaves PHONES untouched. The array passes through
							' dfValue and is cast back to its element array type for the
							' assignment.
							dfValue = tempList_PHONES.ToArray()
							PHONES = CType(dfValue, ConstituentBatchRowEditForm10Data.PHONES_DATAITEM())
						End If
					End If
				End If
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESSTYPECODEID", guidValue) Then
				EMAILADDRESS_EMAILADDRESSTYPECODEID = guidValue
			End If
			
			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESS", stringValue) Then
				EMAILADDRESS_EMAILADDRESS = stringValue
			End If
			
			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("CUSTOMIDENTIFIER", stringValue) Then
				CUSTOMIDENTIFIER = stringValue
			End If
			
			' safely reset all temp values used for retrieving data
			dfValue = Nothing
			dff = Nothing
			
			' SEQUENCE is converted like the other integer fields. A boxed Integer of 3 becomes a
			' Nullable(Of Integer) of 3, and a string goes through DataListStringValueToInt.
			If dfi.TryGetValue("SEQUENCE", dff) Then
				If dff IsNot Nothing Then
					dfValue = dff.Value
					
					If dfValue IsNot Nothing AndAlso dfValue IsNot DBNull.Value Then
						If TypeOf dfValue Is String Then
							SEQUENCE = DataListUtility.DataListStringValueToInt(CType(dfValue, System.String))
						Else
							SEQUENCE = CType(dfValue, System.Nullable(Of Integer))
						End If
					End If
				End If
			End If
			
			stringValue = Nothing
			' ADDRESS_CART, ADDRESS_DPC and ADDRESS_LOT are plain strings copied as received, with
			' no format checking in this method.
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_CART", stringValue) Then
				ADDRESS_CART = stringValue
			End If
			
			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_DPC", stringValue) Then
				ADDRESS_DPC = stringValue
			End If
			
			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_LOT", stringValue) Then
				ADDRESS_LOT = stringValue
			End If
			
			' safely reset all temp values used for retrieving data
			dfValue = Nothing
			dff = Nothing
			
			' Month-day values use the raw-value pattern: DataListStringValueToMonthDay for
			' strings and a direct CType to MonthDay otherwise. Nothing or DBNull leaves
			' ADDRESS_STARTDATE unchanged.
			If dfi.TryGetValue("ADDRESS_STARTDATE", dff) Then
				If dff IsNot Nothing Then
					dfValue = dff.Value
					
					If dfValue IsNot Nothing AndAlso dfValue IsNot DBNull.Value Then
						If TypeOf dfValue Is String Then
							ADDRESS_STARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(dfValue, System.String))
						Else
							ADDRESS_STARTDATE = CType(dfValue, MonthDay)
						End If
					End If
				End If
			End If
			
			' safely reset all temp values used for retrieving data
			dfValue = Nothing
			dff = Nothing
			
			' Read independently of ADDRESS_STARTDATE. Nothing here checks that the end comes
			' after the start, and either may be set while the other keeps its old value.
			If dfi.TryGetValue("ADDRESS_ENDDATE", dff) Then
				If dff IsNot Nothing Then
					dfValue = dff.Value
					
					If dfValue IsNot Nothing AndAlso dfValue IsNot DBNull.Value Then
						If TypeOf dfValue Is String Then
							ADDRESS_ENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(dfValue, System.String))
						Else
							ADDRESS_ENDDATE = CType(dfValue, MonthDay)
						End If
					End If
				End If
			End If
			
			guidValue = Guid.Empty
			' The four name-format IDs for the addressee and the salutation are separate Guid
			' lookups. Any subset of them may be present, and only those present are overwritten.
			If dfi.TryGetValueForPropertyAssignment("PRIMARYADDRESSEE_NAMEFORMATTYPECODEID", guidValue) Then
				PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = guidValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID", guidValue) Then
				PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = guidValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYSALUTATION_NAMEFORMATTYPECODEID", guidValue) Then
				PRIMARYSALUTATION_NAMEFORMATTYPECODEID = guidValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYSALUTATION_NAMEFORMATFUNCTIONID", guidValue) Then
				PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = guidValue
			End If
			
			blnValue = False
			' ISDECEASED and DECEASEDDATE are read independently. A deceased date can therefore be
			' stored while the flag stays False, or the flag can be set with no date.
			If dfi.TryGetValueForPropertyAssignment("ISDECEASED", blnValue) Then
				ISDECEASED = blnValue
			End If
			
			' safely reset all temp values used for retrieving data
			dfValue = Nothing
			dff = Nothing
			
			' Converted the same way as BIRTHDATE: strings go through
			' DataListStringValueToFuzzyDate, and other non-null values are cast to FuzzyDate.
			If dfi.TryGetValue("DECEASEDDATE", dff) Then
				If dff IsNot Nothing Then
					dfValue = dff.Value
					
					If dfValue IsNot Nothing AndAlso dfValue IsNot DBNull.Value Then
						If TypeOf dfValue Is String Then
							DECEASEDDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(dfValue, System.String))
						Else
							DECEASEDDATE = CType(dfValue, FuzzyDate)
						End If
					End If
				End If
			End If
			
			guidValue = Guid.Empty
			' EDUCATIONALHISTORY_ fields appear in two separate runs in this method, here and
			' again after the group fields. Each one is still its own lookup by key.
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID", guidValue) Then
				EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = guidValue
			End If
			
			blnValue = False
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_ISPRIMARYRECORD", blnValue) Then
				EDUCATIONALHISTORY_ISPRIMARYRECORD = blnValue
			End If
			
			byteValue = 0
			' Same Byte-to-enum conversion as GENDERCODE, targeting
			' EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES. A byte with no named member is
			' stored as that raw number.
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE", byteValue) Then
				EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = CType(byteValue, EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)
			End If
			
			' safely reset all temp values used for retrieving data
			dfValue = Nothing
			dff = Nothing
			
			' A class year arriving as a boxed Integer such as 2010 becomes a Nullable(Of Integer)
			' of 2010. A string form is parsed by DataListStringValueToInt instead.
			If dfi.TryGetValue("EDUCATIONALHISTORY_CLASSOF", dff) Then
				If dff IsNot Nothing Then
					dfValue = dff.Value
					
					If dfValue IsNot Nothing AndAlso dfValue IsNot DBNull.Value Then
						If TypeOf dfValue Is String Then
							EDUCATIONALHISTORY_CLASSOF = DataListUtility.DataListStringValueToInt(CType(dfValue, System.String))
						Else
							EDUCATIONALHISTORY_CLASSOF = CType(dfValue, System.Nullable(Of Integer))
						End If
					End If
				End If
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID", guidValue) Then
				EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = guidValue
			End If
			
			' safely reset all temp values used for retrieving data
			dfValue = Nothing
			dff = Nothing
			
			' Start date of the educational record, converted like BIRTHDATE. Null or DBNull
			' leaves the property as it was.
			If dfi.TryGetValue("EDUCATIONALHISTORY_STARTDATE", dff) Then
				If dff IsNot Nothing Then
					dfValue = dff.Value
					
					If dfValue IsNot Nothing AndAlso dfValue IsNot DBNull.Value Then
						If TypeOf dfValue Is String Then
							EDUCATIONALHISTORY_STARTDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(dfValue, System.String))
						Else
							EDUCATIONALHISTORY_STARTDATE = CType(dfValue, FuzzyDate)
						End If
					End If
				End If
			End If
			
			guidValue = Guid.Empty
			' The SPOUSE_ fields repeat the constituent's own name, gender, birth date and email
			' fields under prefixed keys. Each is copied only when its own key is found.
			If dfi.TryGetValueForPropertyAssignment("SPOUSEID", guidValue) Then
				SPOUSEID = guidValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_RELATIONSHIPTYPECODEID", guidValue) Then
				SPOUSE_RELATIONSHIPTYPECODEID = guidValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALTYPECODEID", guidValue) Then
				SPOUSE_RECIPROCALTYPECODEID = guidValue
			End If
			
			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_KEYNAME", stringValue) Then
				SPOUSE_KEYNAME = stringValue
			End If
			
			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_FIRSTNAME", stringValue) Then
				SPOUSE_FIRSTNAME = stringValue
			End If
			
			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_MIDDLENAME", stringValue) Then
				SPOUSE_MIDDLENAME = stringValue
			End If
			
			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_MAIDENNAME", stringValue) Then
				SPOUSE_MAIDENNAME = stringValue
			End If
			
			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_NICKNAME", stringValue) Then
				SPOUSE_NICKNAME = stringValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_TITLECODEID", guidValue) Then
				SPOUSE_TITLECODEID = guidValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_SUFFIXCODEID", guidValue) Then
				SPOUSE_SUFFIXCODEID = guidValue
			End If
			
			byteValue = 0
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_GENDERCODE", byteValue) Then
				' Uses its own enum, SPOUSE_GENDERCODEVALUES, rather than GENDERCODEVALUES, so the
				' byte is cast into a different type here while its numeric value is kept
				' unchanged.
				SPOUSE_GENDERCODE = CType(byteValue, SPOUSE_GENDERCODEVALUES)
			End If
			
			' safely reset all temp values used for retrieving data
			dfValue = Nothing
			dff = Nothing
			
			' Converted like BIRTHDATE. A null or DBNull spouse birth date leaves SPOUSE_BIRTHDATE
			' as it was.
			If dfi.TryGetValue("SPOUSE_BIRTHDATE", dff) Then
				If dff IsNot Nothing Then
					dfValue = dff.Value
					
					If dfValue IsNot Nothing AndAlso dfValue IsNot DBNull.Value Then
						If TypeOf dfValue Is String Then
							SPOUSE_BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(dfValue, System.String))
						Else
							SPOUSE_BIRTHDATE = CType(dfValue, FuzzyDate)
						End If
					End If
				End If
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID", guidValue) Then
				SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = guidValue
			End If
			
			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_EMAILADDRESS_EMAILADDRESS", stringValue) Then
				SPOUSE_EMAILADDRESS_EMAILADDRESS = stringValue
			End If
			
			blnValue = False
			' The three SPOUSE_COPY_ flags are only read as Booleans. This method does not itself
			' copy any address, phone or email data between the constituent and the spouse.
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_COPY_ADDRESS", blnValue) Then
				SPOUSE_COPY_ADDRESS = blnValue
			End If
			
			blnValue = False
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_COPY_PHONENUMBER", blnValue) Then
				SPOUSE_COPY_PHONENUMBER = blnValue
			End If
			
			blnValue = False
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_COPY_EMAILADDRESS", blnValue) Then
				SPOUSE_COPY_EMAILADDRESS = blnValue
			End If
			
			guidValue = Guid.Empty
			' The PRIMARYBUSINESS_ fields carry a separate set of name, phone, email and address
			' values under that prefix. They are stored in their own properties and never fall
			' back to the constituent's own fields when absent.
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESSID", guidValue) Then
				PRIMARYBUSINESSID = guidValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_RELATIONSHIPTYPECODEID", guidValue) Then
				PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = guidValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_RECIPROCALTYPECODEID", guidValue) Then
				PRIMARYBUSINESS_RECIPROCALTYPECODEID = guidValue
			End If
			
			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_KEYNAME", stringValue) Then
				PRIMARYBUSINESS_KEYNAME = stringValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PHONE_PHONETYPECODEID", guidValue) Then
				PRIMARYBUSINESS_PHONE_PHONETYPECODEID = guidValue
			End If
			
			stringValue = Nothing
			' The phone number is kept as the string received; no characters are stripped or
			' reformatted here.
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PHONE_NUMBER", stringValue) Then
				PRIMARYBUSINESS_PHONE_NUMBER = stringValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PHONE_COUNTRYID", guidValue) Then
				PRIMARYBUSINESS_PHONE_COUNTRYID = guidValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID", guidValue) Then
				PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = guidValue
			End If
			
			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS", stringValue) Then
				PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = stringValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID", guidValue) Then
				PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = guidValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_COUNTRYID", guidValue) Then
				PRIMARYBUSINESS_ADDRESS_COUNTRYID = guidValue
			End If
			
			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK", stringValue) Then
				PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = stringValue
			End If
			
			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_CITY", stringValue) Then
				PRIMARYBUSINESS_ADDRESS_CITY = stringValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_STATEID", guidValue) Then
				PRIMARYBUSINESS_ADDRESS_STATEID = guidValue
			End If
			
			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_POSTCODE", stringValue) Then
				PRIMARYBUSINESS_ADDRESS_POSTCODE = stringValue
			End If
			
			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_CART", stringValue) Then
				PRIMARYBUSINESS_ADDRESS_CART = stringValue
			End If
			
			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_DPC", stringValue) Then
				PRIMARYBUSINESS_ADDRESS_DPC = stringValue
			End If
			
			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_LOT", stringValue) Then
				PRIMARYBUSINESS_ADDRESS_LOT = stringValue
			End If
			
			blnValue = False
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_DONOTMAIL", blnValue) Then
				PRIMARYBUSINESS_ADDRESS_DONOTMAIL = blnValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_INDUSTRYCODEID", guidValue) Then
				PRIMARYBUSINESS_INDUSTRYCODEID = guidValue
			End If
			
			' safely reset all temp values used for retrieving data
			dfValue = Nothing
			dff = Nothing
			
			' Same integer handling as NUMEMPLOYEES, stored in the primary business's own
			' property.
			If dfi.TryGetValue("PRIMARYBUSINESS_NUMEMPLOYEES", dff) Then
				If dff IsNot Nothing Then
					dfValue = dff.Value
					
					If dfValue IsNot Nothing AndAlso dfValue IsNot DBNull.Value Then
						If TypeOf dfValue Is String Then
							PRIMARYBUSINESS_NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(CType(dfValue, System.String))
						Else
							PRIMARYBUSINESS_NUMEMPLOYEES = CType(dfValue, System.Nullable(Of Integer))
						End If
					End If
				End If
			End If
			
			' safely reset all temp values used for retrieving data
			dfValue = Nothing
			dff = Nothing
			
			' Read independently of PRIMARYBUSINESS_NUMEMPLOYEES, with the same string-or-Integer
			' conversion into Nullable(Of Integer).
			If dfi.TryGetValue("PRIMARYBUSINESS_NUMSUBSIDIARIES", dff) Then
				If dff IsNot Nothing Then
					dfValue = dff.Value
					
					If dfValue IsNot Nothing AndAlso dfValue IsNot DBNull.Value Then
						If TypeOf dfValue Is String Then
							PRIMARYBUSINESS_NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(CType(dfValue, System.String))
						Else
							PRIMARYBUSINESS_NUMSUBSIDIARIES = CType(dfValue, System.Nullable(Of Integer))
						End If
					End If
				End If
			End If
			
			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_WEBADDRESS", stringValue) Then
				PRIMARYBUSINESS_WEBADDRESS = stringValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PARENTCORPID", guidValue) Then
				PRIMARYBUSINESS_PARENTCORPID = guidValue
			End If
			
			' safely reset all temp values used for retrieving data
			dfValue = Nothing
			dff = Nothing
			
			' Uses the same list-building path as PHONES: one new CONSTITUENCY_DATAITEM per nested
			' DataFormItem, each filled by its own SetValues, stored together as a new array.
			If dfi.TryGetValue("CONSTITUENCY", dff) Then
				If dff IsNot Nothing Then
					dfValue = dff.Value
					
					If dfValue IsNot Nothing AndAlso dfValue IsNot DBNull.Value Then
						dfValue = dfValue.Items
						
						If dfValue IsNot Nothing Then
							Dim tempList_CONSTITUENCY As New List(Of ConstituentBatchRowEditForm10Data.CONSTITUENCY_DATAITEM)
							' Items are added in the order the enumeration yields them, so
							' CONSTITUENCY keeps the row order of the source collection.
							For Each childItem As DataForms.DataFormItem In CType(dfValue, System.Collections.IEnumerable)
								Dim tempItem_CONSTITUENCY As New ConstituentBatchRowEditForm10Data.CONSTITUENCY_DATAITEM()
								tempItem_CONSTITUENCY.SetValues(childItem)
								tempList_CONSTITUENCY.Add(tempItem_CONSTITUENCY)
							Next
							dfValue = tempList_CONSTITUENCY.ToArray()
							CONSTITUENCY = CType(dfValue, ConstituentBatchRowEditForm10Data.CONSTITUENCY_DATAITEM())
						End If
					End If
				End If
			End If
			
			' safely reset all temp values used for retrieving data
			dfValue = Nothing
			dff = Nothing
			
			' INTEREST follows the PHONES collection path. An empty Items collection gives a
			' zero-length INTEREST array, while a missing or null field leaves it unchanged.
			If dfi.TryGetValue("INTEREST", dff) Then
				If dff IsNot Nothing Then
					dfValue = dff.Value
					
					If dfValue IsNot Nothing AndAlso dfValue IsNot DBNull.Value Then
						dfValue = dfValue.Items
						
						If dfValue IsNot Nothing Then
							Dim tempList_INTEREST As New List(Of ConstituentBatchRowEditForm10Data.INTEREST_DATAITEM)
							For Each childItem As DataForms.DataFormItem In CType(dfValue, System.Collections.IEnumerable)
								Dim tempItem_INTEREST As New ConstituentBatchRowEditForm10Data.INTEREST_DATAITEM()
								tempItem_INTEREST.SetValues(childItem)
								tempList_INTEREST.Add(tempItem_INTEREST)
							Next
							dfValue = tempList_INTEREST.ToArray()
							INTEREST = CType(dfValue, ConstituentBatchRowEditForm10Data.INTEREST_DATAITEM())
						End If
					End If
				End If
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CONSTIT_SECURITY_ATTRIBUTEID", guidValue) Then
				CONSTIT_SECURITY_ATTRIBUTEID = guidValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("GROUPTYPEID", guidValue) Then
				GROUPTYPEID = guidValue
			End If
			
			' Read straight into the shared nullableDateTimeValue. Only a successful lookup writes
			' GROUPSTARTDATE, so a value left in the variable by an earlier date field cannot
			' reach it.
			If dfi.TryGetValueForPropertyAssignment("GROUPSTARTDATE", nullableDateTimeValue) Then
				GROUPSTARTDATE = nullableDateTimeValue
			End If
			
			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("GROUPDESCRIPTION", stringValue) Then
				GROUPDESCRIPTION = stringValue
			End If
			
			' safely reset all temp values used for retrieving data
			dfValue = Nothing
			dff = Nothing
			
			' Each nested row becomes a GROUPMEMBERS_DATAITEM. An element that is not a
			' DataFormItem stops the loop with an exception and leaves GROUPMEMBERS unassigned.
			If dfi.TryGetValue("GROUPMEMBERS", dff) Then
				If dff IsNot Nothing Then
					dfValue = dff.Value
					
					If dfValue IsNot Nothing AndAlso dfValue IsNot DBNull.Value Then
						dfValue = dfValue.Items
						
						If dfValue IsNot Nothing Then
							Dim tempList_GROUPMEMBERS As New List(Of ConstituentBatchRowEditForm10Data.GROUPMEMBERS_DATAITEM)
							For Each childItem As DataForms.DataFormItem In CType(dfValue, System.Collections.IEnumerable)
								Dim tempItem_GROUPMEMBERS As New ConstituentBatchRowEditForm10Data.GROUPMEMBERS_DATAITEM()
								tempItem_GROUPMEMBERS.SetValues(childItem)
								tempList_GROUPMEMBERS.Add(tempItem_GROUPMEMBERS)
							Next
							dfValue = tempList_GROUPMEMBERS.ToArray()
							GROUPMEMBERS = CType(dfValue, ConstituentBatchRowEditForm10Data.GROUPMEMBERS_DATAITEM())
						End If
					End If
				End If
			End If
			
			guidValue = Guid.Empty
			' The do-not-mail reason codes for both addresses are plain Guid lookups, read apart
			' from the matching DONOTMAIL flags. A reason can therefore be set while the flag
			' stays unchanged.
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_DONOTMAILREASONCODEID", guidValue) Then
				ADDRESS_DONOTMAILREASONCODEID = guidValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID", guidValue) Then
				PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID = guidValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID", guidValue) Then
				EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID = guidValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID", guidValue) Then
				EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID = guidValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID", guidValue) Then
				EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID = guidValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID", guidValue) Then
				EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID = guidValue
			End If
			
			' safely reset all temp values used for retrieving data
			dfValue = Nothing
			dff = Nothing
			
			' Converted like EDUCATIONALHISTORY_CLASSOF, from a string or a boxed Integer into
			' Nullable(Of Integer).
			If dfi.TryGetValue("EDUCATIONALHISTORY_PREFERREDCLASSYEAR", dff) Then
				If dff IsNot Nothing Then
					dfValue = dff.Value
					
					If dfValue IsNot Nothing AndAlso dfValue IsNot DBNull.Value Then
						If TypeOf dfValue Is String Then
							EDUCATIONALHISTORY_PREFERREDCLASSYEAR = DataListUtility.DataListStringValueToInt(CType(dfValue, System.String))
						Else
							EDUCATIONALHISTORY_PREFERREDCLASSYEAR = CType(dfValue, System.Nullable(Of Integer))
						End If
					End If
				End If
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID", guidValue) Then
				EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID = guidValue
			End If
			
			' safely reset all temp values used for retrieving data
			dfValue = Nothing
			dff = Nothing
			
			' A fuzzy date handled like BIRTHDATE, with DataListStringValueToFuzzyDate for string
			' input and CType to FuzzyDate otherwise.
			If dfi.TryGetValue("EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE", dff) Then
				If dff IsNot Nothing Then
					dfValue = dff.Value
					
					If dfValue IsNot Nothing AndAlso dfValue IsNot DBNull.Value Then
						If TypeOf dfValue Is String Then
							EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(dfValue, System.String))
						Else
							EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = CType(dfValue, FuzzyDate)
						End If
					End If
				End If
			End If
			
			stringValue = Nothing
			' The comment text is copied as received, with no trimming or length check in this
			' method.
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_COMMENT", stringValue) Then
				EDUCATIONALHISTORY_COMMENT = stringValue
			End If
			
			' safely reset all temp values used for retrieving data
			dfValue = Nothing
			dff = Nothing
			
			' Same collection path as PHONES, producing AFFILIATEDADDITIONALINFORMATION_DATAITEM
			' entries. Only a non-null Items result replaces the property.
			If dfi.TryGetValue("AFFILIATEDADDITIONALINFORMATION", dff) Then
				If dff IsNot Nothing Then
					dfValue = dff.Value
					
					If dfValue IsNot Nothing AndAlso dfValue IsNot DBNull.Value Then
						dfValue = dfValue.Items
						
						If dfValue IsNot Nothing Then
							Dim tempList_AFFILIATEDADDITIONALINFORMATION As New List(Of ConstituentBatchRowEditForm10Data.AFFILIATEDADDITIONALINFORMATION_DATAITEM)
							For Each childItem As DataForms.DataFormItem In CType(dfValue, System.Collections.IEnumerable)
								Dim tempItem_AFFILIATEDADDITIONALINFORMATION As New ConstituentBatchRowEditForm10Data.AFFILIATEDADDITIONALINFORMATION_DATAITEM()
								tempItem_AFFILIATEDADDITIONALINFORMATION.SetValues(childItem)
								tempList_AFFILIATEDADDITIONALINFORMATION.Add(tempItem_AFFILIATEDADDITIONALINFORMATION)
							Next
							dfValue = tempList_AFFILIATEDADDITIONALINFORMATION.ToArray()
							AFFILIATEDADDITIONALINFORMATION = CType(dfValue, ConstituentBatchRowEditForm10Data.AFFILIATEDADDITIONALINFORMATION_DATAITEM())
						End If
					End If
				End If
			End If
			
			' safely reset all temp values used for retrieving data
			dfValue = Nothing
			dff = Nothing
			
			' Kept separate from AFFILIATEDADDITIONALINFORMATION: each collection has its own key,
			' item type and array, and either may be present alone.
			If dfi.TryGetValue("UNAFFILIATEDADDITIONALINFORMATION", dff) Then
				If dff IsNot Nothing Then
					dfValue = dff.Value
					
					If dfValue IsNot Nothing AndAlso dfValue IsNot DBNull.Value Then
						dfValue = dfValue.Items
						
						If dfValue IsNot Nothing Then
							Dim tempList_UNAFFILIATEDADDITIONALINFORMATION As New List(Of ConstituentBatchRowEditForm10Data.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM)
							For Each childItem As DataForms.DataFormItem In CType(dfValue, System.Collections.IEnumerable)
								Dim tempItem_UNAFFILIATEDADDITIONALINFORMATION As New ConstituentBatchRowEditForm10Data.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM()
								tempItem_UNAFFILIATEDADDITIONALINFORMATION.SetValues(childItem)
								tempList_UNAFFILIATEDADDITIONALINFORMATION.Add(tempItem_UNAFFILIATEDADDITIONALINFORMATION)
							Next
							dfValue = tempList_UNAFFILIATEDADDITIONALINFORMATION.ToArray()
							UNAFFILIATEDADDITIONALINFORMATION = CType(dfValue, ConstituentBatchRowEditForm10Data.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM())
						End If
					End If
				End If
			End If
			
			' safely reset all temp values used for retrieving data
			dfValue = Nothing
			dff = Nothing
			
			' Built like the other collections. Every nested row gets a fresh
			' EDUCATIONALINVOLVEMENT_DATAITEM, so items are never shared between rows or between
			' calls.
			If dfi.TryGetValue("EDUCATIONALINVOLVEMENT", dff) Then
				If dff IsNot Nothing Then
					dfValue = dff.Value
					
					If dfValue IsNot Nothing AndAlso dfValue IsNot DBNull.Value Then
						dfValue = dfValue.Items
						
						If dfValue IsNot Nothing Then
							Dim tempList_EDUCATIONALINVOLVEMENT As New List(Of ConstituentBatchRowEditForm10Data.EDUCATIONALINVOLVEMENT_DATAITEM)
							For Each childItem As DataForms.DataFormItem In CType(dfValue, System.Collections.IEnumerable)
								Dim tempItem_EDUCATIONALINVOLVEMENT As New ConstituentBatchRowEditForm10Data.EDUCATIONALINVOLVEMENT_DATAITEM()
								tempItem_EDUCATIONALINVOLVEMENT.SetValues(childItem)
								tempList_EDUCATIONALINVOLVEMENT.Add(tempItem_EDUCATIONALINVOLVEMENT)
							Next
							dfValue = tempList_EDUCATIONALINVOLVEMENT.ToArray()
							EDUCATIONALINVOLVEMENT = CType(dfValue, ConstituentBatchRowEditForm10Data.EDUCATIONALINVOLVEMENT_DATAITEM())
						End If
					End If
				End If
			End If
			
			' safely reset all temp values used for retrieving data
			dfValue = Nothing
			dff = Nothing
			
			' A fuzzy date converted like BIRTHDATE. No check here relates it to
			' EDUCATIONALHISTORY_STARTDATE or EDUCATIONALHISTORY_DATELEFT.
			If dfi.TryGetValue("EDUCATIONALHISTORY_DATEGRADUATED", dff) Then
				If dff IsNot Nothing Then
					dfValue = dff.Value
					
					If dfValue IsNot Nothing AndAlso dfValue IsNot DBNull.Value Then
						If TypeOf dfValue Is String Then
							EDUCATIONALHISTORY_DATEGRADUATED = DataListUtility.DataListStringValueToFuzzyDate(CType(dfValue, System.String))
						Else
							EDUCATIONALHISTORY_DATEGRADUATED = CType(dfValue, FuzzyDate)
						End If
					End If
				End If
			End If
			
			' safely reset all temp values used for retrieving data
			dfValue = Nothing
			dff = Nothing
			
			' Read and converted the same way as EDUCATIONALHISTORY_DATEGRADUATED, and written
			' only when a non-null value is found.
			If dfi.TryGetValue("EDUCATIONALHISTORY_DATELEFT", dff) Then
				If dff IsNot Nothing Then
					dfValue = dff.Value
					
					If dfValue IsNot Nothing AndAlso dfValue IsNot DBNull.Value Then
						If TypeOf dfValue Is String Then
							EDUCATIONALHISTORY_DATELEFT = DataListUtility.DataListStringValueToFuzzyDate(CType(dfValue, System.String))
						Else
							EDUCATIONALHISTORY_DATELEFT = CType(dfValue, FuzzyDate)
						End If
					End If
				End If
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_LEVELCODEID", guidValue) Then
				EDUCATIONALHISTORY_LEVELCODEID = guidValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_REASONCODEID", guidValue) Then
				EDUCATIONALHISTORY_REASONCODEID = guidValue
			End If
			
			' safely reset all temp values used for retrieving data
			dfValue = Nothing
			dff = Nothing
			
			' ALTERNATELOOKUPIDS is rebuilt through the PHONES collection path. Duplicate source
			' rows are kept as separate array entries, because nothing here compares them.
			If dfi.TryGetValue("ALTERNATELOOKUPIDS", dff) Then
				If dff IsNot Nothing Then
					dfValue = dff.Value
					
					If dfValue IsNot Nothing AndAlso dfValue IsNot DBNull.Value Then
						dfValue = dfValue.Items
						
						If dfValue IsNot Nothing Then
							Dim tempList_ALTERNATELOOKUPIDS As New List(Of ConstituentBatchRowEditForm10Data.ALTERNATELOOKUPIDS_DATAITEM)
							For Each childItem As DataForms.DataFormItem In CType(dfValue, System.Collections.IEnumerable)
								Dim tempItem_ALTERNATELOOKUPIDS As New ConstituentBatchRowEditForm10Data.ALTERNATELOOKUPIDS_DATAITEM()
								tempItem_ALTERNATELOOKUPIDS.SetValues(childItem)
								tempList_ALTERNATELOOKUPIDS.Add(tempItem_ALTERNATELOOKUPIDS)
							Next
							dfValue = tempList_ALTERNATELOOKUPIDS.ToArray()
							ALTERNATELOOKUPIDS = CType(dfValue, ConstituentBatchRowEditForm10Data.ALTERNATELOOKUPIDS_DATAITEM())
						End If
					End If
				End If
			End If
			
			blnValue = False
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ISPRIMARYORGANIZATION", blnValue) Then
				PRIMARYBUSINESS_ISPRIMARYORGANIZATION = blnValue
			End If
			
			blnValue = False
			If dfi.TryGetValueForPropertyAssignment("ISPRIMARYORGANIZATION", blnValue) Then
				ISPRIMARYORGANIZATION = blnValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENT_SITEID", guidValue) Then
				CONSTITUENT_SITEID = guidValue
			End If
			
			' safely reset all temp values used for retrieving data
			dfValue = Nothing
			dff = Nothing
			
			' TAXDECLARATIONS uses the same collection path. When the field is missing, null or
			' DBNull, or its Items member returns Nothing, the existing array stays in place.
			If dfi.TryGetValue("TAXDECLARATIONS", dff) Then
				If dff IsNot Nothing Then
					dfValue = dff.Value
					
					If dfValue IsNot Nothing AndAlso dfValue IsNot DBNull.Value Then
						dfValue = dfValue.Items
						
						If dfValue IsNot Nothing Then
							Dim tempList_TAXDECLARATIONS As New List(Of ConstituentBatchRowEditForm10Data.TAXDECLARATIONS_DATAITEM)
							For Each childItem As DataForms.DataFormItem In CType(dfValue, System.Collections.IEnumerable)
								Dim tempItem_TAXDECLARATIONS As New ConstituentBatchRowEditForm10Data.TAXDECLARATIONS_DATAITEM()
								tempItem_TAXDECLARATIONS.SetValues(childItem)
								tempList_TAXDECLARATIONS.Add(tempItem_TAXDECLARATIONS)
							Next
							dfValue = tempList_TAXDECLARATIONS.ToArray()
							TAXDECLARATIONS = CType(dfValue, ConstituentBatchRowEditForm10Data.TAXDECLARATIONS_DATAITEM())
						End If
					End If
				End If
			End If
			
			' Another typed Nullable(Of DateTime) lookup. ADDRESS_HISTORICALSTARTDATE is written
			' only when this lookup itself succeeds.
			If dfi.TryGetValueForPropertyAssignment("ADDRESS_HISTORICALSTARTDATE", nullableDateTimeValue) Then
				ADDRESS_HISTORICALSTARTDATE = nullableDateTimeValue
			End If
			
			blnValue = False
			If dfi.TryGetValueForPropertyAssignment("PRIMARYMEMBER_COPYCONTACTINFO", blnValue) Then
				PRIMARYMEMBER_COPYCONTACTINFO = blnValue
			End If
			
			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_JOBTITLE", stringValue) Then
				PRIMARYBUSINESS_JOBTITLE = stringValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_JOBCATEGORYCODEID", guidValue) Then
				PRIMARYBUSINESS_JOBCATEGORYCODEID = guidValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_CAREERLEVELCODEID", guidValue) Then
				PRIMARYBUSINESS_CAREERLEVELCODEID = guidValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_INFOSOURCECODEID", guidValue) Then
				PRIMARYBUSINESS_ADDRESS_INFOSOURCECODEID = guidValue
			End If
			
			guidValue = Guid.Empty
			' TITLE2CODEID and SUFFIX2CODEID, and the spouse equivalents below, are separate
			' properties from TITLECODEID and SUFFIXCODEID and are filled from their own keys.
			If dfi.TryGetValueForPropertyAssignment("TITLE2CODEID", guidValue) Then
				TITLE2CODEID = guidValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SUFFIX2CODEID", guidValue) Then
				SUFFIX2CODEID = guidValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_TITLE2CODEID", guidValue) Then
				SPOUSE_TITLE2CODEID = guidValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_SUFFIX2CODEID", guidValue) Then
				SPOUSE_SUFFIX2CODEID = guidValue
			End If
			
			' safely reset all temp values used for retrieving data
			dfValue = Nothing
			dff = Nothing
			
			' SOLICITCODES is the last collection field and follows the PHONES path: one new
			' SOLICITCODES_DATAITEM per row, gathered into an array that replaces the property.
			If dfi.TryGetValue("SOLICITCODES", dff) Then
				If dff IsNot Nothing Then
					dfValue = dff.Value
					
					If dfValue IsNot Nothing AndAlso dfValue IsNot DBNull.Value Then
						dfValue = dfValue.Items
						
						If dfValue IsNot Nothing Then
							Dim tempList_SOLICITCODES As New List(Of ConstituentBatchRowEditForm10Data.SOLICITCODES_DATAITEM)
							For Each childItem As DataForms.DataFormItem In CType(dfValue, System.Collections.IEnumerable)
								Dim tempItem_SOLICITCODES As New ConstituentBatchRowEditForm10Data.SOLICITCODES_DATAITEM()
								tempItem_SOLICITCODES.SetValues(childItem)
								tempList_SOLICITCODES.Add(tempItem_SOLICITCODES)
							Next
							dfValue = tempList_SOLICITCODES.ToArray()
							SOLICITCODES = CType(dfValue, ConstituentBatchRowEditForm10Data.SOLICITCODES_DATAITEM())
						End If
					End If
				End If
			End If
			
			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_JOBDIVISION", stringValue) Then
				PRIMARYBUSINESS_JOBDIVISION = stringValue
			End If
			
			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_JOBDEPARTMENT", stringValue) Then
				PRIMARYBUSINESS_JOBDEPARTMENT = stringValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_JOBSCHEDULECODEID", guidValue) Then
				PRIMARYBUSINESS_JOBSCHEDULECODEID = guidValue
			End If
			
			guidValue = Guid.Empty
			' The SIMPLELIST relationship and reciprocal codes are read into their own properties,
			' independent of SPOUSE_RELATIONSHIPTYPECODEID and the other codes read earlier.
			' Nothing here copies one into the other.
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST", guidValue) Then
				SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST = guidValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST", guidValue) Then
				SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST = guidValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST", guidValue) Then
				PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST = guidValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST", guidValue) Then
				PRIMARYBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST = guidValue
			End If
			
			guidValue = Guid.Empty
			' ETHNICITYCODEID, RELIGIONCODEID, TARGETCODEID and INCOMECODEID are plain Guid
			' lookups with the usual reset-then-copy-on-success handling.
			If dfi.TryGetValueForPropertyAssignment("ETHNICITYCODEID", guidValue) Then
				ETHNICITYCODEID = guidValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("RELIGIONCODEID", guidValue) Then
				RELIGIONCODEID = guidValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("TARGETCODEID", guidValue) Then
				TARGETCODEID = guidValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("INCOMECODEID", guidValue) Then
				INCOMECODEID = guidValue
			End If
			
			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("BIRTHPLACE", stringValue) Then
				BIRTHPLACE = stringValue
			End If
			
			blnValue = False
			' The soft-credit flag is a Boolean read apart from the match factor that follows, so
			' either can be present without the other.
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS", blnValue) Then
				PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = blnValue
			End If
			
			' safely reset all temp values used for retrieving data
			dfValue = Nothing
			dff = Nothing
			
			' Decimal fields use the raw-value pattern. A String goes through
			' DataListUtility.DataListStringValueToDec, and any other non-null value is cast with
			' CType, so a boxed Decimal such as 0.5 is stored as 0.5. Nothing or DBNull leaves the
			' factor unchanged.
			If dfi.TryGetValue("PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR", dff) Then
				If dff IsNot Nothing Then
					dfValue = dff.Value
					
					If dfValue IsNot Nothing AndAlso dfValue IsNot DBNull.Value Then
						If TypeOf dfValue Is String Then
							PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(dfValue, System.String))
						Else
							PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR = CType(dfValue, System.Decimal)
						End If
					End If
				End If
			End If
			
			blnValue = False
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", blnValue) Then
				PRIMARYBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = blnValue
			End If
			
			' safely reset all temp values used for retrieving data
			dfValue = Nothing
			dff = Nothing
			
			' Reciprocal factor, converted the same way as
			' PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR.
			If dfi.TryGetValue("PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR", dff) Then
				If dff IsNot Nothing Then
					dfValue = dff.Value
					
					If dfValue IsNot Nothing AndAlso dfValue IsNot DBNull.Value Then
						If TypeOf dfValue Is String Then
							PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(dfValue, System.String))
						Else
							PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR = CType(dfValue, System.Decimal)
						End If
					End If
				End If
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PRIMARYRECOGNITIONTYPECODEID", guidValue) Then
				PRIMARYBUSINESS_PRIMARYRECOGNITIONTYPECODEID = guidValue
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_RECIPROCALRECOGNITIONTYPECODEID", guidValue) Then
				PRIMARYBUSINESS_RECIPROCALRECOGNITIONTYPECODEID = guidValue
			End If
			
			' The three email start dates share nullableDateTimeValue with every other plain date
			' field. Each property is written only if its own lookup returns True.
			If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_STARTDATE", nullableDateTimeValue) Then
				EMAILADDRESS_STARTDATE = nullableDateTimeValue
			End If
			
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_EMAILADDRESS_STARTDATE", nullableDateTimeValue) Then
				SPOUSE_EMAILADDRESS_STARTDATE = nullableDateTimeValue
			End If
			
			If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_EMAILADDRESS_STARTDATE", nullableDateTimeValue) Then
				PRIMARYBUSINESS_EMAILADDRESS_STARTDATE = nullableDateTimeValue
			End If
			
			blnValue = False
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS", blnValue) Then
				SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = blnValue
			End If
			
			' safely reset all temp values used for retrieving data
			dfValue = Nothing
			dff = Nothing
			
			' Spouse match factor, converted like the primary business factor: a string goes
			' through DataListStringValueToDec, and anything else is cast to Decimal.
			If dfi.TryGetValue("SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR", dff) Then
				If dff IsNot Nothing Then
					dfValue = dff.Value
					
					If dfValue IsNot Nothing AndAlso dfValue IsNot DBNull.Value Then
						If TypeOf dfValue Is String Then
							SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(dfValue, System.String))
						Else
							SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR = CType(dfValue, System.Decimal)
						End If
					End If
				End If
			End If
			
			blnValue = False
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", blnValue) Then
				SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = blnValue
			End If
			
			' safely reset all temp values used for retrieving data
			dfValue = Nothing
			dff = Nothing
			
			' Handled like SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR, with its own lookup and null
			' check.
			If dfi.TryGetValue("SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR", dff) Then
				If dff IsNot Nothing Then
					dfValue = dff.Value
					
					If dfValue IsNot Nothing AndAlso dfValue IsNot DBNull.Value Then
						If TypeOf dfValue Is String Then
							SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(dfValue, System.String))
						Else
							SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR = CType(dfValue, System.Decimal)
						End If
					End If
				End If
			End If
			
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_PRIMARYRECOGNITIONTYPECODEID", guidValue) Then
				SPOUSE_PRIMARYRECOGNITIONTYPECODEID = guidValue
			End If
			
			guidValue = Guid.Empty
			' This is the last field read. After it the method returns, leaving every property
			' whose key was not found with the value it had before the call.
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALRECOGNITIONTYPECODEID", guidValue) Then
				SPOUSE_RECIPROCALRECOGNITIONTYPECODEID = guidValue
			End If
			
		End Sub
		
	End Class
	
End Namespace
