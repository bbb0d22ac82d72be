' Holds the field values of one constituent batch row edit form as typed properties and arrays
' that callers read and set directly. The values can be filled from a data form load reply and
' request, from a DataFormItem, or from DataFormItem XML. The reply and item constructors delegate
' the copying to SetValues, and the XML constructor delegates it to SetValuesFromDataFormItem.
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.ConstituentBatchRow
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Partial Public NotInheritable Class ConstituentBatchRowEditForm10Data
		Inherits EditFormData

		#Region "Constructors"
		
		''' <summary>
		''' The cast gives Nothing the type String, so the base call binds to a constructor that
		''' takes a String. The record ID passed on is Nothing.
		''' </summary>
		Public Sub New()
			MyBase.New(DirectCast(Nothing, String))
		End Sub		

		''' <summary>
		''' The record ID comes from the request, so the request must not be Nothing. Values are
		''' copied only when both the reply and its DataFormItem exist. Otherwise every property
		''' keeps its default, such as Nothing for the nullable and reference members.
		''' </summary>
		Friend Sub New(reply As ServiceProxy.DataFormLoadReply, request As ServiceProxy.DataFormLoadRequest)
			MyBase.New(request.RecordID)
			If (reply IsNot Nothing) AndAlso (reply.DataFormItem IsNot Nothing) Then
				Me.SetValues(reply.DataFormItem)
			End If
		End Sub

		''' <summary>
		''' With no explicit MyBase call, the base parameterless constructor runs first. A Nothing
		''' item leaves every member at its default instead of failing.
		''' </summary>
		Public Sub New(dfi As XmlTypes.DataForms.DataFormItem)
			If dfi IsNot Nothing Then
				Me.SetValues(dfi)
			End If
		End Sub

		''' <summary>
		''' Unlike the other constructors, this one checks nothing before the XML string is handed
		''' on.
		''' </summary>
		Public Sub New(dataFormItemXml As String)
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		#End Region

		''' <summary>
		''' Nullable value types let Nothing mean "no value supplied", which is distinct from zero
		''' or False. For example, NUMEMPLOYEES left as Nothing is different from a count of 0.
		''' </summary>
		Public Property ISORGANIZATION As ISORGANIZATIONVALUES
		Public Property KEYNAME As String
		Public Property FIRSTNAME As String
		Public Property MIDDLENAME As String
		Public Property MAIDENNAME As String
		Public Property NICKNAME As String
		Public Property TITLECODEID As Guid?
		Public Property SUFFIXCODEID As Guid?
		Public Property BIRTHDATE As FuzzyDate
		Public Property GENDERCODE As GENDERCODEVALUES
		Public Property WEBADDRESS As String
		Public Property INDUSTRYCODEID As Guid?
		Public Property PARENTCORPID As Guid?
		Public Property NUMEMPLOYEES As Int32?
		Public Property NUMSUBSIDIARIES As Int32?
		''' <summary>
		''' The ADDRESS_ properties describe one address for the row. Its lookups are held as Guid?
		''' code IDs, and its free-text parts are held as strings.
		''' </summary>
		Public Property ADDRESS_ADDRESSTYPECODEID As Guid?
		Public Property ADDRESS_COUNTRYID As Guid?
		Public Property ADDRESS_ADDRESSBLOCK As String
		Public Property ADDRESS_CITY As String
		Public Property ADDRESS_STATEID As Guid?
		Public Property ADDRESS_POSTCODE As String
		Public Property ADDRESS_DONOTMAIL As Boolean?
		Public Property ADDRESS_COUNTYCODEID As Guid?
		Public Property ADDRESS_OMITFROMVALIDATION As Boolean?
		Public Property ADDRESS_CONGRESSIONALDISTRICTCODEID As Guid?
		Public Property ADDRESS_STATEHOUSEDISTRICTCODEID As Guid?
		Public Property ADDRESS_STATESENATEDISTRICTCODEID As Guid?
		Public Property ADDRESS_LOCALPRECINCTCODEID As Guid?
		Public Property ADDRESS_INFOSOURCECODEID As Guid?
		Public Property ADDRESS_REGIONCODEID As Guid?
		Public Property ADDRESS_LASTVALIDATIONATTEMPTDATE As DateTime?
		Public Property ADDRESS_VALIDATIONMESSAGE As String
		Public Property ADDRESS_CERTIFICATIONDATA As Int32?
		''' <summary>
		''' PHONES is a public field rather than a property, and it stays Nothing until something
		''' assigns it. Callers should check for Nothing before iterating.
		''' </summary>
		Public PHONES() As PHONES_DATAITEM
		Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID As Guid?
		Public Property EMAILADDRESS_EMAILADDRESS As String
		Public Property CUSTOMIDENTIFIER As String
		Public Property SEQUENCE As Int32?
		Public Property ADDRESS_CART As String
		Public Property ADDRESS_DPC As String
		Public Property ADDRESS_LOT As String
		''' <summary>
		''' The start and end are MonthDay values instead of full dates, so they carry no year.
		''' </summary>
		Public Property ADDRESS_STARTDATE As MonthDay
		Public Property ADDRESS_ENDDATE As MonthDay
		Public Property PRIMARYADDRESSEE_NAMEFORMATTYPECODEID As Guid?
		Public Property PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID As Guid?
		Public Property PRIMARYSALUTATION_NAMEFORMATTYPECODEID As Guid?
		Public Property PRIMARYSALUTATION_NAMEFORMATFUNCTIONID As Guid?
		Public Property ISDECEASED As Boolean?
		Public Property DECEASEDDATE As FuzzyDate
		Public Property EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID As Guid?
		Public Property EDUCATIONALHISTORY_ISPRIMARYRECORD As Boolean?
		Public Property EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE As EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES
		Public Property EDUCATIONALHISTORY_CLASSOF As Int32?
		Public Property EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID As Guid?
		Public Property EDUCATIONALHISTORY_STARTDATE As FuzzyDate
		''' <summary>
		''' The SPOUSE_ properties hold a second person's name, codes and contact data. The three
		''' SPOUSE_COPY_ flags are nullable Booleans.
		''' </summary>
		Public Property SPOUSEID As Guid?
		Public Property SPOUSE_RELATIONSHIPTYPECODEID As Guid?
		Public Property SPOUSE_RECIPROCALTYPECODEID As Guid?
		Public Property SPOUSE_KEYNAME As String
		Public Property SPOUSE_FIRSTNAME As String
		Public Property SPOUSE_MIDDLENAME As String
		Public Property SPOUSE_MAIDENNAME As String
		Public Property SPOUSE_NICKNAME As String
		Public Property SPOUSE_TITLECODEID As Guid?
		Public Property SPOUSE_SUFFIXCODEID As Guid?
		Public Property SPOUSE_GENDERCODE As SPOUSE_GENDERCODEVALUES
		Public Property SPOUSE_BIRTHDATE As FuzzyDate
		Public Property SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID As Guid?
		Public Property SPOUSE_EMAILADDRESS_EMAILADDRESS As String
		Public Property SPOUSE_COPY_ADDRESS As Boolean?
		Public Property SPOUSE_COPY_PHONENUMBER As Boolean?
		Public Property SPOUSE_COPY_EMAILADDRESS As Boolean?
		Public Property PRIMARYBUSINESSID As Guid?
		Public Property PRIMARYBUSINESS_RELATIONSHIPTYPECODEID As Guid?
		Public Property PRIMARYBUSINESS_RECIPROCALTYPECODEID As Guid?

		''' <summary>
		''' Each repeating section is a public array field holding one item per entry. Like PHONES,
		''' each array is Nothing until it is assigned, which is different from an empty array.
		''' </summary>
		Public CONSTITUENCY() As CONSTITUENCY_DATAITEM
		Public INTEREST() As INTEREST_DATAITEM
		Public GROUPMEMBERS() As GROUPMEMBERS_DATAITEM
		Public AFFILIATEDADDITIONALINFORMATION() As AFFILIATEDADDITIONALINFORMATION_DATAITEM
		Public UNAFFILIATEDADDITIONALINFORMATION() As UNAFFILIATEDADDITIONALINFORMATION_DATAITEM
		Public EDUCATIONALINVOLVEMENT() As EDUCATIONALINVOLVEMENT_DATAITEM
		Public ALTERNATELOOKUPIDS() As ALTERNATELOOKUPIDS_DATAITEM
		Public TAXDECLARATIONS() As TAXDECLARATIONS_DATAITEM
		Public SOLICITCODES() As SOLICITCODES_DATAITEM
	End Class
End Namespace
