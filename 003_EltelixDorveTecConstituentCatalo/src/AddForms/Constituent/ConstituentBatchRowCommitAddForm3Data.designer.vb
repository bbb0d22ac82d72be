Option Explicit On

Imports System.Collections
Imports System.Collections.Generic
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.Constituent

Partial Public NotInheritable Class ConstituentBatchRowCommitAddForm3Data
	Inherits AddFormData

	''' <summary>
	''' Using the information from the DataFormItem, set the values on this object.
	''' </summary>
	Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		If dfi Is Nothing Then Return

		Dim dtvalue As Object = nothing
		Dim dffv As DataFormFieldValue = nothing

		Dim s as String = nothing
		Dim guidValue As Guid = nothing
		Dim dt as datetime? = nothing

		Dim b as Byte = nothing

		s = nothing
		If dfi.TryGetValueForPropertyAssignment("BATCHNUMBER", s) Then
			Me.BATCHNUMBER = s
		End If

		b = nothing
		If dfi.TryGetValueForPropertyAssignment("ISORGANIZATION", b) Then
			Me.ISORGANIZATION = CType(b, ISORGANIZATIONVALUES)
		End If

		s = nothing
		If dfi.TryGetValueForPropertyAssignment("KEYNAME", s) Then
			Me.KEYNAME = s
		End If

		s = nothing
		If dfi.TryGetValueForPropertyAssignment("FIRSTNAME", s) Then
			Me.FIRSTNAME = s
		End If

		s = nothing
		If dfi.TryGetValueForPropertyAssignment("MIDDLENAME", s) Then
			Me.MIDDLENAME = s
		End If

		s = nothing
		If dfi.TryGetValueForPropertyAssignment("MAIDENNAME", s) Then
			Me.MAIDENNAME = s
		End If

		s = nothing
		If dfi.TryGetValueForPropertyAssignment("NICKNAME", s) Then
			Me.NICKNAME = s
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("TITLECODEID", guidValue) Then
			Me.TITLECODEID = guidValue
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("SUFFIXCODEID", guidValue) Then
			Me.SUFFIXCODEID = guidValue
		End If

		dtvalue = nothing
		dffv = nothing
		If dfi.TryGetValue("BIRTHDATE", dffv) Then
			If dffv IsNot Nothing Then
			dtvalue = dffv.Value
			If dtvalue IsNot Nothing AndAlso dtvalue IsNot DBNull.Value Then
				If TypeOf dtvalue Is String Then
					Me.BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(dtvalue, String))
				Else
					Me.BIRTHDATE = CType(dtvalue, FuzzyDate)
				End If
			End If
			End If
		End If

		b = nothing
		If dfi.TryGetValueForPropertyAssignment("GENDERCODE", b) Then
			Me.GENDERCODE = CType(b, GENDERCODEVALUES)
		End If

		s = nothing
		If dfi.TryGetValueForPropertyAssignment("WEBADDRESS", s) Then
			Me.WEBADDRESS = s
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("INDUSTRYCODEID", guidValue) Then
			Me.INDUSTRYCODEID = guidValue
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("PARENTCORPID", guidValue) Then
			Me.PARENTCORPID = guidValue
		End If

		dtvalue = nothing
		dffv = nothing
		If dfi.TryGetValue("NUMEMPLOYEES", dffv) Then
			If dffv IsNot Nothing Then
			dtvalue = dffv.Value
			If dtvalue IsNot Nothing AndAlso dtvalue IsNot DBNull.Value Then
				If TypeOf dtvalue Is String Then
					Me.NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(CType(dtvalue, String))
				Else
					Me.NUMEMPLOYEES = CType(dtvalue, System.Nullable(Of Integer))
				End If
			End If
			End If
		End If

		dtvalue = nothing
		dffv = nothing
		If dfi.TryGetValue("NUMSUBSIDIARIES", dffv) Then
			If dffv IsNot Nothing Then
			dtvalue = dffv.Value
			If dtvalue IsNot Nothing AndAlso dtvalue IsNot DBNull.Value Then
				If TypeOf dtvalue Is String Then
					Me.NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(CType(dtvalue, String))
				Else
					Me.NUMSUBSIDIARIES = CType(dtvalue, System.Nullable(Of Integer))
				End If
			End If
			End If
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSTYPECODEID", guidValue) Then
			Me.ADDRESS_ADDRESSTYPECODEID = guidValue
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("ADDRESS_COUNTRYID", guidValue) Then
			Me.ADDRESS_COUNTRYID = guidValue
		End If

		s = nothing
		If dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSBLOCK", s) Then
			Me.ADDRESS_ADDRESSBLOCK = s
		End If

		s = nothing
		If dfi.TryGetValueForPropertyAssignment("ADDRESS_CITY", s) Then
			Me.ADDRESS_CITY = s
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATEID", guidValue) Then
			Me.ADDRESS_STATEID = guidValue
		End If

		s = nothing
		If dfi.TryGetValueForPropertyAssignment("ADDRESS_POSTCODE", s) Then
			Me.ADDRESS_POSTCODE = s
		End If

		Dim bln As Boolean = False
		If dfi.TryGetValueForPropertyAssignment("ADDRESS_DONOTMAIL", bln) Then
			Me.ADDRESS_DONOTMAIL = bln
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("ADDRESS_COUNTYCODEID", guidValue) Then
			Me.ADDRESS_COUNTYCODEID = guidValue
		End If

		bln = False
		If dfi.TryGetValueForPropertyAssignment("ADDRESS_OMITFROMVALIDATION", bln) Then
			Me.ADDRESS_OMITFROMVALIDATION = bln
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("ADDRESS_CONGRESSIONALDISTRICTCODEID", guidValue) Then
			Me.ADDRESS_CONGRESSIONALDISTRICTCODEID = guidValue
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATEHOUSEDISTRICTCODEID", guidValue) Then
			Me.ADDRESS_STATEHOUSEDISTRICTCODEID = guidValue
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATESENATEDISTRICTCODEID", guidValue) Then
			Me.ADDRESS_STATESENATEDISTRICTCODEID = guidValue
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("ADDRESS_LOCALPRECINCTCODEID", guidValue) Then
			Me.ADDRESS_LOCALPRECINCTCODEID = guidValue
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("ADDRESS_INFOSOURCECODEID", guidValue) Then
			Me.ADDRESS_INFOSOURCECODEID = guidValue
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("ADDRESS_REGIONCODEID", guidValue) Then
			Me.ADDRESS_REGIONCODEID = guidValue
		End If

		If dfi.TryGetValueForPropertyAssignment("ADDRESS_LASTVALIDATIONATTEMPTDATE", dt) Then
			Me.ADDRESS_LASTVALIDATIONATTEMPTDATE = dt
		End If

		s = nothing
		If dfi.TryGetValueForPropertyAssignment("ADDRESS_VALIDATIONMESSAGE", s) Then
			Me.ADDRESS_VALIDATIONMESSAGE = s
		End If

		dtvalue = nothing
		dffv = nothing
		If dfi.TryGetValue("ADDRESS_CERTIFICATIONDATA", dffv) Then
			If dffv IsNot Nothing Then
			dtvalue = dffv.Value
			If dtvalue IsNot Nothing AndAlso dtvalue IsNot DBNull.Value Then
				If TypeOf dtvalue Is String Then
					Me.ADDRESS_CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CType(dtvalue, String))
				Else
					Me.ADDRESS_CERTIFICATIONDATA = CType(dtvalue, System.Nullable(Of Integer))
				End If
			End If
			End If
		End If

		Dim phonesValue As Object = Nothing
		dtvalue = Nothing
		dffv = Nothing
		If dfi.TryGetValue("PHONES", dffv) Then
			If dffv IsNot Nothing Then
				dtvalue = dffv.Value
				If dtvalue IsNot Nothing AndAlso dtvalue IsNot DBNull.Value Then
					phonesValue = dtvalue.Items
					If phonesValue IsNot Nothing Then
						Dim PHONESList As New List(Of PHONES_DATAITEM)
						For Each dataItem As DataFormItem In CType(phonesValue, IEnumerable)
							Dim target As New PHONES_DATAITEM
							target.SetValues(dataItem)
							PHONESList.Add(target)
						Next
						phonesValue = PHONESList.ToArray()
						Me.PHONES = CType(phonesValue, PHONES_DATAITEM())
					End If
				End If
			End If
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESSTYPECODEID", guidValue) Then
			Me.EMAILADDRESS_EMAILADDRESSTYPECODEID = guidValue
		End If

		s = nothing
		If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESS", s) Then
			Me.EMAILADDRESS_EMAILADDRESS = s
		End If

		s = nothing
		If dfi.TryGetValueForPropertyAssignment("CUSTOMIDENTIFIER", s) Then
			Me.CUSTOMIDENTIFIER = s
		End If

		bln = False
		If dfi.TryGetValueForPropertyAssignment("VALIDATEONLY", bln) Then
			Me.VALIDATEONLY = bln
		End If

		s = nothing
		If dfi.TryGetValueForPropertyAssignment("ADDRESS_CART", s) Then
			Me.ADDRESS_CART = s
		End If

		s = nothing
		If dfi.TryGetValueForPropertyAssignment("ADDRESS_DPC", s) Then
			Me.ADDRESS_DPC = s
		End If

		s = nothing
		If dfi.TryGetValueForPropertyAssignment("ADDRESS_LOT", s) Then
			Me.ADDRESS_LOT = s
		End If

		dtvalue = nothing
		dffv = nothing
		If dfi.TryGetValue("ADDRESS_STARTDATE", dffv) Then
			If dffv IsNot Nothing Then
			dtvalue = dffv.Value
			If dtvalue IsNot Nothing AndAlso dtvalue IsNot DBNull.Value Then
				If TypeOf dtvalue Is String Then
					Me.ADDRESS_STARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(dtvalue, String))
				Else
					Me.ADDRESS_STARTDATE = CType(dtvalue, MonthDay)
				End If
			End If
			End If
		End If

		dtvalue = nothing
		dffv = nothing
		If dfi.TryGetValue("ADDRESS_ENDDATE", dffv) Then
			If dffv IsNot Nothing Then
			dtvalue = dffv.Value
			If dtvalue IsNot Nothing AndAlso dtvalue IsNot DBNull.Value Then
				If TypeOf dtvalue Is String Then
					Me.ADDRESS_ENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(dtvalue, String))
				Else
					Me.ADDRESS_ENDDATE = CType(dtvalue, MonthDay)
				End If
			End If
			End If
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("PRIMARYADDRESSEE_NAMEFORMATTYPECODEID", guidValue) Then
			Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = guidValue
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID", guidValue) Then
			Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = guidValue
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("PRIMARYSALUTATION_NAMEFORMATTYPECODEID", guidValue) Then
			Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID = guidValue
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("PRIMARYSALUTATION_NAMEFORMATFUNCTIONID", guidValue) Then
			Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = guidValue
		End If

		bln = False
		If dfi.TryGetValueForPropertyAssignment("ISDECEASED", bln) Then
			Me.ISDECEASED = bln
		End If

		dtvalue = nothing
		dffv = nothing
		If dfi.TryGetValue("DECEASEDDATE", dffv) Then
			If dffv IsNot Nothing Then
			dtvalue = dffv.Value
			If dtvalue IsNot Nothing AndAlso dtvalue IsNot DBNull.Value Then
				If TypeOf dtvalue Is String Then
					Me.DECEASEDDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(dtvalue, String))
				Else
					Me.DECEASEDDATE = CType(dtvalue, FuzzyDate)
				End If
			End If
			End If
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID", guidValue) Then
			Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = guidValue
		End If

		bln = False
		If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_ISPRIMARYRECORD", bln) Then
			Me.EDUCATIONALHISTORY_ISPRIMARYRECORD = bln
		End If

		b = nothing
		If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE", b) Then
			Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = CType(b, EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)
		End If

		dtvalue = nothing
		dffv = nothing
		If dfi.TryGetValue("EDUCATIONALHISTORY_CLASSOF", dffv) Then
			If dffv IsNot Nothing Then
			dtvalue = dffv.Value
			If dtvalue IsNot Nothing AndAlso dtvalue IsNot DBNull.Value Then
				If TypeOf dtvalue Is String Then
					Me.EDUCATIONALHISTORY_CLASSOF = DataListUtility.DataListStringValueToInt(CType(dtvalue, String))
				Else
					Me.EDUCATIONALHISTORY_CLASSOF = CType(dtvalue, System.Nullable(Of Integer))
				End If
			End If
			End If
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID", guidValue) Then
			Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = guidValue
		End If

		dtvalue = nothing
		dffv = nothing
		If dfi.TryGetValue("EDUCATIONALHISTORY_STARTDATE", dffv) Then
			If dffv IsNot Nothing Then
			dtvalue = dffv.Value
			If dtvalue IsNot Nothing AndAlso dtvalue IsNot DBNull.Value Then
				If TypeOf dtvalue Is String Then
					Me.EDUCATIONALHISTORY_STARTDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(dtvalue, String))
				Else
					Me.EDUCATIONALHISTORY_STARTDATE = CType(dtvalue, FuzzyDate)
				End If
			End If
			End If
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("SPOUSEID", guidValue) Then
			Me.SPOUSEID = guidValue
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_RELATIONSHIPTYPECODEID", guidValue) Then
			Me.SPOUSE_RELATIONSHIPTYPECODEID = guidValue
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALTYPECODEID", guidValue) Then
			Me.SPOUSE_RECIPROCALTYPECODEID = guidValue
		End If

		s = nothing
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_KEYNAME", s) Then
			Me.SPOUSE_KEYNAME = s
		End If

		s = nothing
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_FIRSTNAME", s) Then
			Me.SPOUSE_FIRSTNAME = s
		End If

		s = nothing
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_MIDDLENAME", s) Then
			Me.SPOUSE_MIDDLENAME = s
		End If

		s = nothing
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_MAIDENNAME", s) Then
			Me.SPOUSE_MAIDENNAME = s
		End If

		s = nothing
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_NICKNAME", s) Then
			Me.SPOUSE_NICKNAME = s
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_TITLECODEID", guidValue) Then
			Me.SPOUSE_TITLECODEID = guidValue
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_SUFFIXCODEID", guidValue) Then
			Me.SPOUSE_SUFFIXCODEID = guidValue
		End If

		b = nothing
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_GENDERCODE", b) Then
			Me.SPOUSE_GENDERCODE = CType(b, SPOUSE_GENDERCODEVALUES)
		End If

		dtvalue = nothing
		dffv = nothing
		If dfi.TryGetValue("SPOUSE_BIRTHDATE", dffv) Then
			If dffv IsNot Nothing Then
			dtvalue = dffv.Value
			If dtvalue IsNot Nothing AndAlso dtvalue IsNot DBNull.Value Then
				If TypeOf dtvalue Is String Then
					Me.SPOUSE_BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(dtvalue, String))
				Else
					Me.SPOUSE_BIRTHDATE = CType(dtvalue, FuzzyDate)
				End If
			End If
			End If
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID", guidValue) Then
			Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = guidValue
		End If

		s = nothing
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_EMAILADDRESS_EMAILADDRESS", s) Then
			Me.SPOUSE_EMAILADDRESS_EMAILADDRESS = s
		End If

		bln = False
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_COPY_ADDRESS", bln) Then
			Me.SPOUSE_COPY_ADDRESS = bln
		End If

		bln = False
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_COPY_PHONENUMBER", bln) Then
			Me.SPOUSE_COPY_PHONENUMBER = bln
		End If

		bln = False
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_COPY_EMAILADDRESS", bln) Then
			Me.SPOUSE_COPY_EMAILADDRESS = bln
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESSID", guidValue) Then
			Me.PRIMARYBUSINESSID = guidValue
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_RELATIONSHIPTYPECODEID", guidValue) Then
			Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = guidValue
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_RECIPROCALTYPECODEID", guidValue) Then
			Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID = guidValue
		End If

		s = nothing
		If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_KEYNAME", s) Then
			Me.PRIMARYBUSINESS_KEYNAME = s
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PHONE_PHONETYPECODEID", guidValue) Then
			Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID = guidValue
		End If

		s = nothing
		If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PHONE_NUMBER", s) Then
			Me.PRIMARYBUSINESS_PHONE_NUMBER = s
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PHONE_COUNTRYID", guidValue) Then
			Me.PRIMARYBUSINESS_PHONE_COUNTRYID = guidValue
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID", guidValue) Then
			Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = guidValue
		End If

		s = nothing
		If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS", s) Then
			Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = s
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID", guidValue) Then
			Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = guidValue
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_COUNTRYID", guidValue) Then
			Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID = guidValue
		End If

		s = nothing
		If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK", s) Then
			Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = s
		End If

		s = nothing
		If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_CITY", s) Then
			Me.PRIMARYBUSINESS_ADDRESS_CITY = s
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_STATEID", guidValue) Then
			Me.PRIMARYBUSINESS_ADDRESS_STATEID = guidValue
		End If

		s = nothing
		If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_POSTCODE", s) Then
			Me.PRIMARYBUSINESS_ADDRESS_POSTCODE = s
		End If

		s = nothing
		If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_CART", s) Then
			Me.PRIMARYBUSINESS_ADDRESS_CART = s
		End If

		s = nothing
		If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_DPC", s) Then
			Me.PRIMARYBUSINESS_ADDRESS_DPC = s
		End If

		s = nothing
		If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_LOT", s) Then
			Me.PRIMARYBUSINESS_ADDRESS_LOT = s
		End If

		bln = False
		If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_DONOTMAIL", bln) Then
			Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL = bln
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_INDUSTRYCODEID", guidValue) Then
			Me.PRIMARYBUSINESS_INDUSTRYCODEID = guidValue
		End If

		dtvalue = nothing
		dffv = nothing
		If dfi.TryGetValue("PRIMARYBUSINESS_NUMEMPLOYEES", dffv) Then
			If dffv IsNot Nothing Then
			dtvalue = dffv.Value
			If dtvalue IsNot Nothing AndAlso dtvalue IsNot DBNull.Value Then
				If TypeOf dtvalue Is String Then
					Me.PRIMARYBUSINESS_NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(CType(dtvalue, String))
				Else
					Me.PRIMARYBUSINESS_NUMEMPLOYEES = CType(dtvalue, System.Nullable(Of Integer))
				End If
			End If
			End If
		End If

		dtvalue = nothing
		dffv = nothing
		If dfi.TryGetValue("PRIMARYBUSINESS_NUMSUBSIDIARIES", dffv) Then
			If dffv IsNot Nothing Then
			dtvalue = dffv.Value
			If dtvalue IsNot Nothing AndAlso dtvalue IsNot DBNull.Value Then
				If TypeOf dtvalue Is String Then
					Me.PRIMARYBUSINESS_NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(CType(dtvalue, String))
				Else
					Me.PRIMARYBUSINESS_NUMSUBSIDIARIES = CType(dtvalue, System.Nullable(Of Integer))
				End If
			End If
			End If
		End If

		s = nothing
		If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_WEBADDRESS", s) Then
			Me.PRIMARYBUSINESS_WEBADDRESS = s
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PARENTCORPID", guidValue) Then
			Me.PRIMARYBUSINESS_PARENTCORPID = guidValue
		End If

		Dim constituencyValue As Object = Nothing
		dtvalue = Nothing
		dffv = Nothing
		If dfi.TryGetValue("CONSTITUENCY", dffv) Then
			If dffv IsNot Nothing Then
				dtvalue = dffv.Value
				If dtvalue IsNot Nothing AndAlso dtvalue IsNot DBNull.Value Then
					constituencyValue = dtvalue.Items
					If constituencyValue IsNot Nothing Then
						Dim CONSTITUENCYList As New List(Of CONSTITUENCY_DATAITEM)
						For Each dataItem As DataFormItem In CType(constituencyValue, IEnumerable)
							Dim target As New CONSTITUENCY_DATAITEM
							target.SetValues(dataItem)
							CONSTITUENCYList.Add(target)
						Next
						constituencyValue = CONSTITUENCYList.ToArray()
						Me.CONSTITUENCY = CType(constituencyValue, CONSTITUENCY_DATAITEM())
					End If
				End If
			End If
		End If

		Dim interestValue As Object = Nothing
		dtvalue = Nothing
		dffv = Nothing
		If dfi.TryGetValue("INTEREST", dffv) Then
			If dffv IsNot Nothing Then
				dtvalue = dffv.Value
				If dtvalue IsNot Nothing AndAlso dtvalue IsNot DBNull.Value Then
					interestValue = dtvalue.Items
					If interestValue IsNot Nothing Then
						Dim INTERESTList As New List(Of INTEREST_DATAITEM)
						For Each dataItem As DataFormItem In CType(interestValue, IEnumerable)
							Dim target As New INTEREST_DATAITEM
							target.SetValues(dataItem)
							INTERESTList.Add(target)
						Next
						interestValue = INTERESTList.ToArray()
						Me.INTEREST = CType(interestValue, INTEREST_DATAITEM())
					End If
				End If
			End If
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("CONSTIT_SECURITY_ATTRIBUTEID", guidValue) Then
			Me.CONSTIT_SECURITY_ATTRIBUTEID = guidValue
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("GROUPTYPEID", guidValue) Then
			Me.GROUPTYPEID = guidValue
		End If

		If dfi.TryGetValueForPropertyAssignment("GROUPSTARTDATE", dt) Then
			Me.GROUPSTARTDATE = dt
		End If

		s = nothing
		If dfi.TryGetValueForPropertyAssignment("GROUPDESCRIPTION", s) Then
			Me.GROUPDESCRIPTION = s
		End If

		Dim groupmembersValue As Object = Nothing
		dtvalue = Nothing
		dffv = Nothing
		If dfi.TryGetValue("GROUPMEMBERS", dffv) Then
			If dffv IsNot Nothing Then
				dtvalue = dffv.Value
				If dtvalue IsNot Nothing AndAlso dtvalue IsNot DBNull.Value Then
					groupmembersValue = dtvalue.Items
					If groupmembersValue IsNot Nothing Then
						Dim GROUPMEMBERSList As New List(Of GROUPMEMBERS_DATAITEM)
						For Each dataItem As DataFormItem In CType(groupmembersValue, IEnumerable)
							Dim target As New GROUPMEMBERS_DATAITEM
							target.SetValues(dataItem)
							GROUPMEMBERSList.Add(target)
						Next
						groupmembersValue = GROUPMEMBERSList.ToArray()
						Me.GROUPMEMBERS = CType(groupmembersValue, GROUPMEMBERS_DATAITEM())
					End If
				End If
			End If
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID", guidValue) Then
			Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID = guidValue
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID", guidValue) Then
			Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID = guidValue
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID", guidValue) Then
			Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID = guidValue
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID", guidValue) Then
			Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID = guidValue
		End If

		dtvalue = nothing
		dffv = nothing
		If dfi.TryGetValue("EDUCATIONALHISTORY_PREFERREDCLASSYEAR", dffv) Then
			If dffv IsNot Nothing Then
			dtvalue = dffv.Value
			If dtvalue IsNot Nothing AndAlso dtvalue IsNot DBNull.Value Then
				If TypeOf dtvalue Is String Then
					Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR = DataListUtility.DataListStringValueToInt(CType(dtvalue, String))
				Else
					Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR = CType(dtvalue, System.Nullable(Of Integer))
				End If
			End If
			End If
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID", guidValue) Then
			Me.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID = guidValue
		End If

		dtvalue = nothing
		dffv = nothing
		If dfi.TryGetValue("EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE", dffv) Then
			If dffv IsNot Nothing Then
			dtvalue = dffv.Value
			If dtvalue IsNot Nothing AndAlso dtvalue IsNot DBNull.Value Then
				If TypeOf dtvalue Is String Then
					Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(dtvalue, String))
				Else
					Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = CType(dtvalue, FuzzyDate)
				End If
			End If
			End If
		End If

		s = nothing
		If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_COMMENT", s) Then
			Me.EDUCATIONALHISTORY_COMMENT = s
		End If

		Dim affiliatedadditionalinformationValue As Object = Nothing
		dtvalue = Nothing
		dffv = Nothing
		If dfi.TryGetValue("AFFILIATEDADDITIONALINFORMATION", dffv) Then
			If dffv IsNot Nothing Then
				dtvalue = dffv.Value
				If dtvalue IsNot Nothing AndAlso dtvalue IsNot DBNull.Value Then
					affiliatedadditionalinformationValue = dtvalue.Items
					If affiliatedadditionalinformationValue IsNot Nothing Then
						Dim AFFILIATEDADDITIONALINFORMATIONList As New List(Of AFFILIATEDADDITIONALINFORMATION_DATAITEM)
						For Each dataItem As DataFormItem In CType(affiliatedadditionalinformationValue, IEnumerable)
							Dim target As New AFFILIATEDADDITIONALINFORMATION_DATAITEM
							target.SetValues(dataItem)
							AFFILIATEDADDITIONALINFORMATIONList.Add(target)
						Next
						affiliatedadditionalinformationValue = AFFILIATEDADDITIONALINFORMATIONList.ToArray()
						Me.AFFILIATEDADDITIONALINFORMATION = CType(affiliatedadditionalinformationValue, AFFILIATEDADDITIONALINFORMATION_DATAITEM())
					End If
				End If
			End If
		End If

		Dim unaffiliatedadditionalinformationValue As Object = Nothing
		dtvalue = Nothing
		dffv = Nothing
		If dfi.TryGetValue("UNAFFILIATEDADDITIONALINFORMATION", dffv) Then
			If dffv IsNot Nothing Then
				dtvalue = dffv.Value
				If dtvalue IsNot Nothing AndAlso dtvalue IsNot DBNull.Value Then
					unaffiliatedadditionalinformationValue = dtvalue.Items
					If unaffiliatedadditionalinformationValue IsNot Nothing Then
						Dim UNAFFILIATEDADDITIONALINFORMATIONList As New List(Of UNAFFILIATEDADDITIONALINFORMATION_DATAITEM)
						For Each dataItem As DataFormItem In CType(unaffiliatedadditionalinformationValue, IEnumerable)
							Dim target As New UNAFFILIATEDADDITIONALINFORMATION_DATAITEM
							target.SetValues(dataItem)
							UNAFFILIATEDADDITIONALINFORMATIONList.Add(target)
						Next
						unaffiliatedadditionalinformationValue = UNAFFILIATEDADDITIONALINFORMATIONList.ToArray()
						Me.UNAFFILIATEDADDITIONALINFORMATION = CType(unaffiliatedadditionalinformationValue, UNAFFILIATEDADDITIONALINFORMATION_DATAITEM())
					End If
				End If
			End If
		End If

		Dim educationalinvolvementValue As Object = Nothing
		dtvalue = Nothing
		dffv = Nothing
		If dfi.TryGetValue("EDUCATIONALINVOLVEMENT", dffv) Then
			If dffv IsNot Nothing Then
				dtvalue = dffv.Value
				If dtvalue IsNot Nothing AndAlso dtvalue IsNot DBNull.Value Then
					educationalinvolvementValue = dtvalue.Items
					If educationalinvolvementValue IsNot Nothing Then
						Dim EDUCATIONALINVOLVEMENTList As New List(Of EDUCATIONALINVOLVEMENT_DATAITEM)
						For Each dataItem As DataFormItem In CType(educationalinvolvementValue, IEnumerable)
							Dim target As New EDUCATIONALINVOLVEMENT_DATAITEM
							target.SetValues(dataItem)
							EDUCATIONALINVOLVEMENTList.Add(target)
						Next
						educationalinvolvementValue = EDUCATIONALINVOLVEMENTList.ToArray()
						Me.EDUCATIONALINVOLVEMENT = CType(educationalinvolvementValue, EDUCATIONALINVOLVEMENT_DATAITEM())
					End If
				End If
			End If
		End If

		dtvalue = nothing
		dffv = nothing
		If dfi.TryGetValue("EDUCATIONALHISTORY_DATEGRADUATED", dffv) Then
			If dffv IsNot Nothing Then
			dtvalue = dffv.Value
			If dtvalue IsNot Nothing AndAlso dtvalue IsNot DBNull.Value Then
				If TypeOf dtvalue Is String Then
					Me.EDUCATIONALHISTORY_DATEGRADUATED = DataListUtility.DataListStringValueToFuzzyDate(CType(dtvalue, String))
				Else
					Me.EDUCATIONALHISTORY_DATEGRADUATED = CType(dtvalue, FuzzyDate)
				End If
			End If
			End If
		End If

		dtvalue = nothing
		dffv = nothing
		If dfi.TryGetValue("EDUCATIONALHISTORY_DATELEFT", dffv) Then
			If dffv IsNot Nothing Then
			dtvalue = dffv.Value
			If dtvalue IsNot Nothing AndAlso dtvalue IsNot DBNull.Value Then
				If TypeOf dtvalue Is String Then
					Me.EDUCATIONALHISTORY_DATELEFT = DataListUtility.DataListStringValueToFuzzyDate(CType(dtvalue, String))
				Else
					Me.EDUCATIONALHISTORY_DATELEFT = CType(dtvalue, FuzzyDate)
				End If
			End If
			End If
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_LEVELCODEID", guidValue) Then
			Me.EDUCATIONALHISTORY_LEVELCODEID = guidValue
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_REASONCODEID", guidValue) Then
			Me.EDUCATIONALHISTORY_REASONCODEID = guidValue
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("ADDRESS_DONOTMAILREASONCODEID", guidValue) Then
			Me.ADDRESS_DONOTMAILREASONCODEID = guidValue
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID", guidValue) Then
			Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID = guidValue
		End If

		Dim ALTERNATELOOKUPIDSValue As Object = Nothing
		dtvalue = Nothing
		dffv = Nothing
		If dfi.TryGetValue("ALTERNATELOOKUPIDS", dffv) Then
			If dffv IsNot Nothing Then
				dtvalue = dffv.Value
				If dtvalue IsNot Nothing AndAlso dtvalue IsNot DBNull.Value Then
					ALTERNATELOOKUPIDSValue = dtvalue.Items
					If ALTERNATELOOKUPIDSValue IsNot Nothing Then
						Dim ALTERNATELOOKUPIDSList As New List(Of ALTERNATELOOKUPIDS_DATAITEM)
						For Each dataItem As DataFormItem In CType(ALTERNATELOOKUPIDSValue, IEnumerable)
							Dim target As New ALTERNATELOOKUPIDS_DATAITEM
							target.SetValues(dataItem)
							ALTERNATELOOKUPIDSList.Add(target)
						Next
						ALTERNATELOOKUPIDSValue = ALTERNATELOOKUPIDSList.ToArray()
						Me.ALTERNATELOOKUPIDS = CType(ALTERNATELOOKUPIDSValue, ALTERNATELOOKUPIDS_DATAITEM())
					End If
				End If
			End If
		End If

		bln = False
		If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ISPRIMARYORGANIZATION", bln) Then
			Me.PRIMARYBUSINESS_ISPRIMARYORGANIZATION = bln
		End If

		bln = False
		If dfi.TryGetValueForPropertyAssignment("ISPRIMARYORGANIZATION", bln) Then
			Me.ISPRIMARYORGANIZATION = bln
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("CONSTITUENT_SITEID", guidValue) Then
			Me.CONSTITUENT_SITEID = guidValue
		End If

		Dim taxdeclarationsValue As Object = Nothing
		dtvalue = Nothing
		dffv = Nothing
		If dfi.TryGetValue("TAXDECLARATIONS", dffv) Then
			If dffv IsNot Nothing Then
				dtvalue = dffv.Value
				If dtvalue IsNot Nothing AndAlso dtvalue IsNot DBNull.Value Then
					taxdeclarationsValue = dtvalue.Items
					If taxdeclarationsValue IsNot Nothing Then
						Dim TAXDECLARATIONSList As New List(Of TAXDECLARATIONS_DATAITEM)
						For Each dataItem As DataFormItem In CType(taxdeclarationsValue, IEnumerable)
							Dim target As New TAXDECLARATIONS_DATAITEM
							target.SetValues(dataItem)
							TAXDECLARATIONSList.Add(target)
						Next
						taxdeclarationsValue = TAXDECLARATIONSList.ToArray()
						Me.TAXDECLARATIONS = CType(taxdeclarationsValue, TAXDECLARATIONS_DATAITEM())
					End If
				End If
			End If
		End If

		bln = False
		If dfi.TryGetValueForPropertyAssignment("PRIMARYMEMBER_COPYCONTACTINFO", bln) Then
			Me.PRIMARYMEMBER_COPYCONTACTINFO = bln
		End If

		s = nothing
		If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_JOBTITLE", s) Then
			Me.PRIMARYBUSINESS_JOBTITLE = s
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_JOBCATEGORYCODEID", guidValue) Then
			Me.PRIMARYBUSINESS_JOBCATEGORYCODEID = guidValue
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_CAREERLEVELCODEID", guidValue) Then
			Me.PRIMARYBUSINESS_CAREERLEVELCODEID = guidValue
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_INFOSOURCECODEID", guidValue) Then
			Me.PRIMARYBUSINESS_ADDRESS_INFOSOURCECODEID = guidValue
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("TITLE2CODEID", guidValue) Then
			Me.TITLE2CODEID = guidValue
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("SUFFIX2CODEID", guidValue) Then
			Me.SUFFIX2CODEID = guidValue
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_TITLE2CODEID", guidValue) Then
			Me.SPOUSE_TITLE2CODEID = guidValue
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_SUFFIX2CODEID", guidValue) Then
			Me.SPOUSE_SUFFIX2CODEID = guidValue
		End If

		Dim solicitcodesValue As Object = Nothing
		dtvalue = Nothing
		dffv = Nothing
		If dfi.TryGetValue("SOLICITCODES", dffv) Then
			If dffv IsNot Nothing Then
				dtvalue = dffv.Value
				If dtvalue IsNot Nothing AndAlso dtvalue IsNot DBNull.Value Then
					solicitcodesValue = dtvalue.Items
					If solicitcodesValue IsNot Nothing Then
						Dim SOLICITCODESList As New List(Of SOLICITCODES_DATAITEM)
						For Each dataItem As DataFormItem In CType(solicitcodesValue, IEnumerable)
							Dim target As New SOLICITCODES_DATAITEM
							target.SetValues(dataItem)
							SOLICITCODESList.Add(target)
						Next
						solicitcodesValue = SOLICITCODESList.ToArray()
						Me.SOLICITCODES = CType(solicitcodesValue, SOLICITCODES_DATAITEM())
					End If
				End If
			End If
		End If

		s = nothing
		If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_JOBDIVISION", s) Then
			Me.PRIMARYBUSINESS_JOBDIVISION = s
		End If

		s = nothing
		If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_JOBDEPARTMENT", s) Then
			Me.PRIMARYBUSINESS_JOBDEPARTMENT = s
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_JOBSCHEDULECODEID", guidValue) Then
			Me.PRIMARYBUSINESS_JOBSCHEDULECODEID = guidValue
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST", guidValue) Then
			Me.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST = guidValue
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST", guidValue) Then
			Me.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST = guidValue
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST", guidValue) Then
			Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST = guidValue
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST", guidValue) Then
			Me.PRIMARYBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST = guidValue
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("ETHNICITYCODEID", guidValue) Then
			Me.ETHNICITYCODEID = guidValue
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("RELIGIONCODEID", guidValue) Then
			Me.RELIGIONCODEID = guidValue
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("TARGETCODEID", guidValue) Then
			Me.TARGETCODEID = guidValue
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("INCOMECODEID", guidValue) Then
			Me.INCOMECODEID = guidValue
		End If

		s = nothing
		If dfi.TryGetValueForPropertyAssignment("BIRTHPLACE", s) Then
			Me.BIRTHPLACE = s
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("BATCHROWID", guidValue) Then
			Me.BATCHROWID = guidValue
		End If

		bln = False
		If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS", bln) Then
			Me.PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = bln
		End If

		dtvalue = nothing
		dffv = nothing
		If dfi.TryGetValue("PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR", dffv) Then
			If dffv IsNot Nothing Then
			dtvalue = dffv.Value
			If dtvalue IsNot Nothing AndAlso dtvalue IsNot DBNull.Value Then
				If TypeOf dtvalue Is String Then
					Me.PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(dtvalue, String))
				Else
					Me.PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR = CType(dtvalue, Decimal)
				End If
			End If
			End If
		End If

		bln = False
		If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", bln) Then
			Me.PRIMARYBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = bln
		End If

		dtvalue = nothing
		dffv = nothing
		If dfi.TryGetValue("PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR", dffv) Then
			If dffv IsNot Nothing Then
			dtvalue = dffv.Value
			If dtvalue IsNot Nothing AndAlso dtvalue IsNot DBNull.Value Then
				If TypeOf dtvalue Is String Then
					Me.PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(dtvalue, String))
				Else
					Me.PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR = CType(dtvalue, Decimal)
				End If
			End If
			End If
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PRIMARYRECOGNITIONTYPECODEID", guidValue) Then
			Me.PRIMARYBUSINESS_PRIMARYRECOGNITIONTYPECODEID = guidValue
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_RECIPROCALRECOGNITIONTYPECODEID", guidValue) Then
			Me.PRIMARYBUSINESS_RECIPROCALRECOGNITIONTYPECODEID = guidValue
		End If

		If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_STARTDATE", dt) Then
			Me.EMAILADDRESS_STARTDATE = dt
		End If

		If dfi.TryGetValueForPropertyAssignment("SPOUSE_EMAILADDRESS_STARTDATE", dt) Then
			Me.SPOUSE_EMAILADDRESS_STARTDATE = dt
		End If

		If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_EMAILADDRESS_STARTDATE", dt) Then
			Me.PRIMARYBUSINESS_EMAILADDRESS_STARTDATE = dt
		End If

		If dfi.TryGetValueForPropertyAssignment("ADDRESS_HISTORICALSTARTDATE", dt) Then
			Me.ADDRESS_HISTORICALSTARTDATE = dt
		End If

		bln = False
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS", bln) Then
			Me.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = bln
		End If

		dtvalue = nothing
		dffv = nothing
		If dfi.TryGetValue("SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR", dffv) Then
			If dffv IsNot Nothing Then
			dtvalue = dffv.Value
			If dtvalue IsNot Nothing AndAlso dtvalue IsNot DBNull.Value Then
				If TypeOf dtvalue Is String Then
					Me.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(dtvalue, String))
				Else
					Me.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR = CType(dtvalue, Decimal)
				End If
			End If
			End If
		End If

		bln = False
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", bln) Then
			Me.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = bln
		End If

		dtvalue = nothing
		dffv = nothing
		If dfi.TryGetValue("SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR", dffv) Then
			If dffv IsNot Nothing Then
			dtvalue = dffv.Value
			If dtvalue IsNot Nothing AndAlso dtvalue IsNot DBNull.Value Then
				If TypeOf dtvalue Is String Then
					Me.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(dtvalue, String))
				Else
					Me.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR = CType(dtvalue, Decimal)
				End If
			End If
			End If
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_PRIMARYRECOGNITIONTYPECODEID", guidValue) Then
			Me.SPOUSE_PRIMARYRECOGNITIONTYPECODEID = guidValue
		End If

		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALRECOGNITIONTYPECODEID", guidValue) Then
			Me.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID = guidValue
		End If

	End Sub

End Class

End Namespace
