Imports System.Activities
Imports System.Activities.Statements
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow.Core
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow


Namespace EditForms.ConstituentBatchRow
	''' <summary>
	''' ConstituentBatchRowEditForm3AssignValues Activity
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentBatchRowEditForm3 (Assign Values)")>
	<GeneratedCode("SyneTro", "2010.7.1.0")>
	Public NotInheritable Class ConstituentBatchRowEditForm3AssignValues
		Inherits FormDataAssignValues(Of ConstituentBatchRowEditForm3Data)


		''' <summary>
		''' Value to assign to the Is organization property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property ISORGANIZATION As InArgument(Of ConstituentBatchRowEditForm3Data.ISORGANIZATIONVALUES)


		''' <summary>
		''' Value to assign to the Key name property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property KEYNAME As InArgument(Of String)


		''' <summary>
		''' Value to assign to the First name property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property FIRSTNAME As InArgument(Of String)


		''' <summary>
		''' Value to assign to the Middle name property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property MIDDLENAME As InArgument(Of String)


		''' <summary>
		''' Value to assign to the Maiden name property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property MAIDENNAME As InArgument(Of String)


		''' <summary>
		''' Value to assign to the Nickname property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property NICKNAME As InArgument(Of String)


		''' <summary>
		''' Value to assign to the Title property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property TITLECODEID As InArgument(Of System.Nullable(Of Guid))


		''' <summary>
		''' Value to assign to the Suffix property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property SUFFIXCODEID As InArgument(Of System.Nullable(Of Guid))


		''' <summary>
		''' Value to assign to the Birth Date property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property BIRTHDATE As InArgument(Of FuzzyDate)


		''' <summary>
		''' Value to assign to the Gender property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property GENDERCODE As InArgument(Of ConstituentBatchRowEditForm3Data.GENDERCODEVALUES)


		''' <summary>
		''' Value to assign to the Web address property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property WEBADDRESS As InArgument(Of String)


		''' <summary>
		''' Value to assign to the Industry property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property INDUSTRYCODEID As InArgument(Of System.Nullable(Of Guid))


		''' <summary>
		''' Value to assign to the Parent company property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property PARENTCORPID As InArgument(Of System.Nullable(Of Guid))


		''' <summary>
		''' Value to assign to the Number of employees property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property NUMEMPLOYEES As InArgument(Of System.Nullable(Of Integer))


		''' <summary>
		''' Value to assign to the Number of subsidiaries property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property NUMSUBSIDIARIES As InArgument(Of System.Nullable(Of Integer))


		''' <summary>
		''' Value to assign to the Type property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property ADDRESS_ADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Guid))


		''' <summary>
		''' Value to assign to the Country property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property ADDRESS_COUNTRYID As InArgument(Of System.Nullable(Of Guid))


		''' <summary>
		''' Value to assign to the Street address property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property ADDRESS_ADDRESSBLOCK As InArgument(Of String)


		''' <summary>
		''' Value to assign to the City property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property ADDRESS_CITY As InArgument(Of String)


		''' <summary>
		''' Value to assign to the State/Province property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property ADDRESS_STATEID As InArgument(Of System.Nullable(Of Guid))


		''' <summary>
		''' Value to assign to the ZIP/Postal code property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property ADDRESS_POSTCODE As InArgument(Of String)


		''' <summary>
		''' Value to assign to the Do not mail property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property ADDRESS_DONOTMAIL As InArgument(Of System.Nullable(Of Boolean))


		''' <summary>
		''' Value to assign to the County property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property ADDRESS_COUNTYCODEID As InArgument(Of System.Nullable(Of Guid))


		''' <summary>
		''' Value to assign to the Omit from validation property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property ADDRESS_OMITFROMVALIDATION As InArgument(Of System.Nullable(Of Boolean))


		''' <summary>
		''' Value to assign to the Congressional district property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property ADDRESS_CONGRESSIONALDISTRICTCODEID As InArgument(Of System.Nullable(Of Guid))


		''' <summary>
		''' Value to assign to the State house district property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property ADDRESS_STATEHOUSEDISTRICTCODEID As InArgument(Of System.Nullable(Of Guid))


		''' <summary>
		''' Value to assign to the State senate district property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property ADDRESS_STATESENATEDISTRICTCODEID As InArgument(Of System.Nullable(Of Guid))


		''' <summary>
		''' Value to assign to the Local precinct property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property ADDRESS_LOCALPRECINCTCODEID As InArgument(Of System.Nullable(Of Guid))


		''' <summary>
		''' Value to assign to the Source property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property ADDRESS_INFOSOURCECODEID As InArgument(Of System.Nullable(Of Guid))


		''' <summary>
		''' Value to assign to the Region property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property ADDRESS_REGIONCODEID As InArgument(Of System.Nullable(Of Guid))


		''' <summary>
		''' Value to assign to the Last validation attempt property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property ADDRESS_LASTVALIDATIONATTEMPTDATE As InArgument(Of System.Nullable(Of Date))


		''' <summary>
		''' Value to assign to the Validation message property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property ADDRESS_VALIDATIONMESSAGE As InArgument(Of String)


		''' <summary>
		''' Value to assign to the Certification date property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property ADDRESS_CERTIFICATIONDATA As InArgument(Of System.Nullable(Of Integer))


		''' <summary>
		''' Value to assign to the Email type property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Guid))


		''' <summary>
		''' Value to assign to the Email address property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property EMAILADDRESS_EMAILADDRESS As InArgument(Of String)


		''' <summary>
		''' Value to assign to the Custom identifier property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property CUSTOMIDENTIFIER As InArgument(Of String)


		''' <summary>
		''' Value to assign to the Sequence property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property SEQUENCE As InArgument(Of System.Nullable(Of Integer))


		''' <summary>
		''' Value to assign to the Carrier route property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property ADDRESS_CART As InArgument(Of String)


		''' <summary>
		''' Value to assign to the Delivery point code property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property ADDRESS_DPC As InArgument(Of String)


		''' <summary>
		''' Value to assign to the Loop of travel property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property ADDRESS_LOT As InArgument(Of String)


		''' <summary>
		''' Value to assign to the From property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property ADDRESS_STARTDATE As InArgument(Of MonthDay)


		''' <summary>
		''' Value to assign to the To property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property ADDRESS_ENDDATE As InArgument(Of MonthDay)


		''' <summary>
		''' Value to assign to the Name format property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property PRIMARYADDRESSEE_NAMEFORMATTYPECODEID As InArgument(Of System.Nullable(Of Guid))


		''' <summary>
		''' Value to assign to the Name format property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID As InArgument(Of System.Nullable(Of Guid))


		''' <summary>
		''' Value to assign to the Name format property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property PRIMARYSALUTATION_NAMEFORMATTYPECODEID As InArgument(Of System.Nullable(Of Guid))


		''' <summary>
		''' Value to assign to the Name format property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property PRIMARYSALUTATION_NAMEFORMATFUNCTIONID As InArgument(Of System.Nullable(Of Guid))


		''' <summary>
		''' Value to assign to the Is deceased property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property ISDECEASED As InArgument(Of System.Nullable(Of Boolean))


		''' <summary>
		''' Value to assign to the Date of death property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property DECEASEDDATE As InArgument(Of FuzzyDate)


		''' <summary>
		''' Value to assign to the Institution name property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID As InArgument(Of System.Nullable(Of Guid))


		''' <summary>
		''' Value to assign to the Primary school property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property EDUCATIONALHISTORY_ISPRIMARYRECORD As InArgument(Of System.Nullable(Of Boolean))


		''' <summary>
		''' Value to assign to the Type property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID As InArgument(Of System.Nullable(Of Guid))


		''' <summary>
		''' Value to assign to the Status property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID As InArgument(Of System.Nullable(Of Guid))


		''' <summary>
		''' Value to assign to the Constituency status property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE As InArgument(Of ConstituentBatchRowEditForm3Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)


		''' <summary>
		''' Value to assign to the Class of property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property EDUCATIONALHISTORY_CLASSOF As InArgument(Of System.Nullable(Of Integer))


		''' <summary>
		''' Value to assign to the Degree property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID As InArgument(Of System.Nullable(Of Guid))


		''' <summary>
		''' Value to assign to the GPA property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property EDUCATIONALHISTORY_GPA As InArgument(Of Decimal)


		''' <summary>
		''' Value to assign to the Dates attended (start) property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property EDUCATIONALHISTORY_STARTDATE As InArgument(Of FuzzyDate)


		''' <summary>
		''' Value to assign to the Dates attended (end) property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property EDUCATIONALHISTORY_ENDDATE As InArgument(Of FuzzyDate)


		''' <summary>
		''' Value to assign to the Known name property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property EDUCATIONALHISTORY_KNOWNNAME As InArgument(Of String)


		''' <summary>
		''' Value to assign to the Greek organization property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property EDUCATIONALHISTORY_FRATERNITY As InArgument(Of String)


		''' <summary>
		''' Value to assign to the Spouse property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property SPOUSEID As InArgument(Of System.Nullable(Of Guid))


		''' <summary>
		''' Value to assign to the Relationship property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property SPOUSE_RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of Guid))


		''' <summary>
		''' Value to assign to the Reciprocal property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property SPOUSE_RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of Guid))


		''' <summary>
		''' Value to assign to the Key name property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property SPOUSE_KEYNAME As InArgument(Of String)


		''' <summary>
		''' Value to assign to the First name property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property SPOUSE_FIRSTNAME As InArgument(Of String)


		''' <summary>
		''' Value to assign to the Middle name property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property SPOUSE_MIDDLENAME As InArgument(Of String)


		''' <summary>
		''' Value to assign to the Maiden name property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property SPOUSE_MAIDENNAME As InArgument(Of String)


		''' <summary>
		''' Value to assign to the Nickname property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property SPOUSE_NICKNAME As InArgument(Of String)


		''' <summary>
		''' Value to assign to the Title property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property SPOUSE_TITLECODEID As InArgument(Of System.Nullable(Of Guid))


		''' <summary>
		''' Value to assign to the Suffix property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property SPOUSE_SUFFIXCODEID As InArgument(Of System.Nullable(Of Guid))


		''' <summary>
		''' Value to assign to the Gender property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property SPOUSE_GENDERCODE As InArgument(Of ConstituentBatchRowEditForm3Data.SPOUSE_GENDERCODEVALUES)


		''' <summary>
		''' Value to assign to the Birth date property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property SPOUSE_BIRTHDATE As InArgument(Of FuzzyDate)


		''' <summary>
		''' Value to assign to the Type property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Guid))


		''' <summary>
		''' Value to assign to the Email address property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property SPOUSE_EMAILADDRESS_EMAILADDRESS As InArgument(Of String)


		''' <summary>
		''' Value to assign to the Copy Address property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property SPOUSE_COPY_ADDRESS As InArgument(Of System.Nullable(Of Boolean))


		''' <summary>
		''' Value to assign to the Copy phone number property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property SPOUSE_COPY_PHONENUMBER As InArgument(Of System.Nullable(Of Boolean))


		''' <summary>
		''' Value to assign to the Copy email property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property SPOUSE_COPY_EMAILADDRESS As InArgument(Of System.Nullable(Of Boolean))


		''' <summary>
		''' Value to assign to the Organization property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property PRIMARYBUSINESSID As InArgument(Of System.Nullable(Of Guid))


		''' <summary>
		''' Value to assign to the Relationship property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property PRIMARYBUSINESS_RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of Guid))


		''' <summary>
		''' Value to assign to the Reciprocal property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property PRIMARYBUSINESS_RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of Guid))


		''' <summary>
		''' Value to assign to the Key name property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property PRIMARYBUSINESS_KEYNAME As InArgument(Of String)


		''' <summary>
		''' Value to assign to the Type property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property PRIMARYBUSINESS_PHONE_PHONETYPECODEID As InArgument(Of System.Nullable(Of Guid))


		''' <summary>
		''' Value to assign to the Phone number property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property PRIMARYBUSINESS_PHONE_NUMBER As InArgument(Of String)


		''' <summary>
		''' Value to assign to the Type property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Guid))


		''' <summary>
		''' Value to assign to the Email address property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS As InArgument(Of String)


		''' <summary>
		''' Value to assign to the Type property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Guid))


		''' <summary>
		''' Value to assign to the Country property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property PRIMARYBUSINESS_ADDRESS_COUNTRYID As InArgument(Of System.Nullable(Of Guid))


		''' <summary>
		''' Value to assign to the Street address property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK As InArgument(Of String)


		''' <summary>
		''' Value to assign to the City property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property PRIMARYBUSINESS_ADDRESS_CITY As InArgument(Of String)


		''' <summary>
		''' Value to assign to the State/Province property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property PRIMARYBUSINESS_ADDRESS_STATEID As InArgument(Of System.Nullable(Of Guid))


		''' <summary>
		''' Value to assign to the ZIP/Postal code property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property PRIMARYBUSINESS_ADDRESS_POSTCODE As InArgument(Of String)


		''' <summary>
		''' Value to assign to the Carrier route property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property PRIMARYBUSINESS_ADDRESS_CART As InArgument(Of String)


		''' <summary>
		''' Value to assign to the Delivery point code property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property PRIMARYBUSINESS_ADDRESS_DPC As InArgument(Of String)


		''' <summary>
		''' Value to assign to the Loop of travel property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property PRIMARYBUSINESS_ADDRESS_LOT As InArgument(Of String)


		''' <summary>
		''' Value to assign to the Do not mail property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAIL As InArgument(Of System.Nullable(Of Boolean))


		''' <summary>
		''' Value to assign to the Industry property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property PRIMARYBUSINESS_INDUSTRYCODEID As InArgument(Of System.Nullable(Of Guid))


		''' <summary>
		''' Value to assign to the Number of employees property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property PRIMARYBUSINESS_NUMEMPLOYEES As InArgument(Of System.Nullable(Of Integer))


		''' <summary>
		''' Value to assign to the Number of subsidiaries property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property PRIMARYBUSINESS_NUMSUBSIDIARIES As InArgument(Of System.Nullable(Of Integer))


		''' <summary>
		''' Value to assign to the Web address property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property PRIMARYBUSINESS_WEBADDRESS As InArgument(Of String)


		''' <summary>
		''' Value to assign to the Parent company property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property PRIMARYBUSINESS_PARENTCORPID As InArgument(Of System.Nullable(Of Guid))


		''' <summary>
		''' Value to assign to the Security settings property on the form data.
		''' </summary>
		''' <value>A literal or variable of the same type as the property is defined to be.</value>
		Public Property CONSTIT_SECURITY_ATTRIBUTEID As InArgument(Of System.Nullable(Of Guid))


		''' <summary>
		''' Assigns values from the workflow variables to the form data instance.
		''' </summary>
		''' <param name="fd">The form data instance to assign to.</param>
		''' <remarks>This method is called by the Execute method.</remarks>
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ConstituentBatchRowEditForm3Data)
			' To assign values from workflow variables to form data properties, use the following example:
			'   fd.PROPERTY_NAME = PROPERTY_NAME.Get(context)
			
			If ISORGANIZATION.Expression IsNot Nothing Then
				' ISORGANIZATION is a non-nullable enumeration, so once bound it always writes a
				' concrete member. The only way to leave this field as loaded is to leave the
				' argument unbound.
				fd.ISORGANIZATION = ISORGANIZATION.Get(context)
			End If
			' Every block in this method follows one rule. If an argument has no bound expression,
			' its block is skipped, and the property keeps whatever value the form data held when
			' it was passed in. Only arguments bound in the workflow overwrite their property.
			' Without the guards, an argument that was never supplied would write its type's
			' default instead. For strings and nullable types that default is Nothing, so values
			' already loaded on the row would be cleared without any sign.
			If KEYNAME.Expression IsNot Nothing Then
				' A bound expression that evaluates to Nothing is still written. Binding KEYNAME
				' to a variable holding Nothing clears the key name, and an empty string is stored
				' as given. Get reads the value the workflow runtime resolved for this argument in
				' the current execution, so it is called only with the context this method
				' receives.
				fd.KEYNAME = KEYNAME.Get(context)
			End If
			If FIRSTNAME.Expression IsNot Nothing Then
				fd.FIRSTNAME = FIRSTNAME.Get(context)
			End If
			If MIDDLENAME.Expression IsNot Nothing Then
				fd.MIDDLENAME = MIDDLENAME.Get(context)
			End If
			If MAIDENNAME.Expression IsNot Nothing Then
				fd.MAIDENNAME = MAIDENNAME.Get(context)
			End If
			If NICKNAME.Expression IsNot Nothing Then
				fd.NICKNAME = NICKNAME.Get(context)
			End If
			' Code identifiers are nullable Guids copied as given. This step does not check that a
			' Guid matches an existing code entry, and a bound Nothing clears the reference.
			If TITLECODEID.Expression IsNot Nothing Then
				fd.TITLECODEID = TITLECODEID.Get(context)
			End If
			If SUFFIXCODEID.Expression IsNot Nothing Then
				fd.SUFFIXCODEID = SUFFIXCODEID.Get(context)
			End If
			' The birth date is a FuzzyDate copied whole, without being inspected or normalized.
			If BIRTHDATE.Expression IsNot Nothing Then
				fd.BIRTHDATE = BIRTHDATE.Get(context)
			End If
			' GENDERCODE is a non-nullable enumeration, like ISORGANIZATION,
			' EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE and SPOUSE_GENDERCODE. A bound argument
			' always writes one of its members and can never clear the field.
			If GENDERCODE.Expression IsNot Nothing Then
				fd.GENDERCODE = GENDERCODE.Get(context)
			End If
			If WEBADDRESS.Expression IsNot Nothing Then
				fd.WEBADDRESS = WEBADDRESS.Get(context)
			End If
			If INDUSTRYCODEID.Expression IsNot Nothing Then
				fd.INDUSTRYCODEID = INDUSTRYCODEID.Get(context)
			End If
			If PARENTCORPID.Expression IsNot Nothing Then
				fd.PARENTCORPID = PARENTCORPID.Get(context)
			End If
			' The employee and subsidiary counts are nullable integers copied without a range
			' check. A negative or zero count passes through unchanged, and a bound Nothing clears
			' the count.
			If NUMEMPLOYEES.Expression IsNot Nothing Then
				fd.NUMEMPLOYEES = NUMEMPLOYEES.Get(context)
			End If
			If NUMSUBSIDIARIES.Expression IsNot Nothing Then
				fd.NUMSUBSIDIARIES = NUMSUBSIDIARIES.Get(context)
			End If
			' Each part of the primary address is its own argument. Binding only ADDRESS_CITY, for
			' example, changes just the city. The street, state, postal code and country keep
			' their loaded values, so partial binding can mix new and old parts of one address.
			If ADDRESS_ADDRESSTYPECODEID.Expression IsNot Nothing Then
				fd.ADDRESS_ADDRESSTYPECODEID = ADDRESS_ADDRESSTYPECODEID.Get(context)
			End If
			If ADDRESS_COUNTRYID.Expression IsNot Nothing Then
				fd.ADDRESS_COUNTRYID = ADDRESS_COUNTRYID.Get(context)
			End If
			If ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing Then
				fd.ADDRESS_ADDRESSBLOCK = ADDRESS_ADDRESSBLOCK.Get(context)
			End If
			If ADDRESS_CITY.Expression IsNot Nothing Then
				fd.ADDRESS_CITY = ADDRESS_CITY.Get(context)
			End If
			If ADDRESS_STATEID.Expression IsNot Nothing Then
				fd.ADDRESS_STATEID = ADDRESS_STATEID.Get(context)
			End If
			If ADDRESS_POSTCODE.Expression IsNot Nothing Then
				fd.ADDRESS_POSTCODE = ADDRESS_POSTCODE.Get(context)
			End If
			If ADDRESS_DONOTMAIL.Expression IsNot Nothing Then
				fd.ADDRESS_DONOTMAIL = ADDRESS_DONOTMAIL.Get(context)
			End If
			If ADDRESS_COUNTYCODEID.Expression IsNot Nothing Then
				fd.ADDRESS_COUNTYCODEID = ADDRESS_COUNTYCODEID.Get(context)
			End If
			' The validation fields are copied like any other field: omit from validation, last
			' validation attempt date and validation message. This step runs no address validation
			' and does not update these fields by itself.
			If ADDRESS_OMITFROMVALIDATION.Expression IsNot Nothing Then
				fd.ADDRESS_OMITFROMVALIDATION = ADDRESS_OMITFROMVALIDATION.Get(context)
			End If
			If ADDRESS_CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then
				fd.ADDRESS_CONGRESSIONALDISTRICTCODEID = ADDRESS_CONGRESSIONALDISTRICTCODEID.Get(context)
			End If
			If ADDRESS_STATEHOUSEDISTRICTCODEID.Expression IsNot Nothing Then
				fd.ADDRESS_STATEHOUSEDISTRICTCODEID = ADDRESS_STATEHOUSEDISTRICTCODEID.Get(context)
			End If
			If ADDRESS_STATESENATEDISTRICTCODEID.Expression IsNot Nothing Then
				fd.ADDRESS_STATESENATEDISTRICTCODEID = ADDRESS_STATESENATEDISTRICTCODEID.Get(context)
			End If
			If ADDRESS_LOCALPRECINCTCODEID.Expression IsNot Nothing Then
				fd.ADDRESS_LOCALPRECINCTCODEID = ADDRESS_LOCALPRECINCTCODEID.Get(context)
			End If
			If ADDRESS_INFOSOURCECODEID.Expression IsNot Nothing Then
				fd.ADDRESS_INFOSOURCECODEID = ADDRESS_INFOSOURCECODEID.Get(context)
			End If
			If ADDRESS_REGIONCODEID.Expression IsNot Nothing Then
				fd.ADDRESS_REGIONCODEID = ADDRESS_REGIONCODEID.Get(context)
			End If
			If ADDRESS_LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then
				fd.ADDRESS_LASTVALIDATIONATTEMPTDATE = ADDRESS_LASTVALIDATIONATTEMPTDATE.Get(context)
			End If
			If ADDRESS_VALIDATIONMESSAGE.Expression IsNot Nothing Then
				fd.ADDRESS_VALIDATIONMESSAGE = ADDRESS_VALIDATIONMESSAGE.Get(context)
			End If
			' ADDRESS_CERTIFICATIONDATA is declared as Nullable(Of Integer), so the bound integer
			' is copied as it is. No conversion to or from a date happens in this step.
			If ADDRESS_CERTIFICATIONDATA.Expression IsNot Nothing Then
				fd.ADDRESS_CERTIFICATIONDATA = ADDRESS_CERTIFICATIONDATA.Get(context)
			End If
			' The email type and the email address are separate arguments. Supplying an address
			' without a type leaves the type as loaded, and the reverse is also true.
			If EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then
				fd.EMAILADDRESS_EMAILADDRESSTYPECODEID = EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
			End If
			If EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then
				fd.EMAILADDRESS_EMAILADDRESS = EMAILADDRESS_EMAILADDRESS.Get(context)
			End If
			If CUSTOMIDENTIFIER.Expression IsNot Nothing Then
				fd.CUSTOMIDENTIFIER = CUSTOMIDENTIFIER.Get(context)
			End If
			' SEQUENCE is nullable. Binding it to an expression that yields Nothing clears the
			' sequence on the form data.
			If SEQUENCE.Expression IsNot Nothing Then
				fd.SEQUENCE = SEQUENCE.Get(context)
			End If
			If ADDRESS_CART.Expression IsNot Nothing Then
				fd.ADDRESS_CART = ADDRESS_CART.Get(context)
			End If
			If ADDRESS_DPC.Expression IsNot Nothing Then
				fd.ADDRESS_DPC = ADDRESS_DPC.Get(context)
			End If
			If ADDRESS_LOT.Expression IsNot Nothing Then
				fd.ADDRESS_LOT = ADDRESS_LOT.Get(context)
			End If
			' ADDRESS_STARTDATE and ADDRESS_ENDDATE are MonthDay values copied as supplied, each
			' under its own guard. No check is made here that the start comes before the end.
			' Binding only the start leaves the end date as it was loaded.
			If ADDRESS_STARTDATE.Expression IsNot Nothing Then
				fd.ADDRESS_STARTDATE = ADDRESS_STARTDATE.Get(context)
			End If
			If ADDRESS_ENDDATE.Expression IsNot Nothing Then
				fd.ADDRESS_ENDDATE = ADDRESS_ENDDATE.Get(context)
			End If
			' Each name format is carried by two arguments, a type code identifier and a function
			' identifier. They are guarded separately. Binding only one of a pair leaves the other
			' at its loaded value, so the two can come from different sources.
			If PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Expression IsNot Nothing Then
				fd.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Get(context)
			End If
			If PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Expression IsNot Nothing Then
				fd.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Get(context)
			End If
			If PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Expression IsNot Nothing Then
				fd.PRIMARYSALUTATION_NAMEFORMATTYPECODEID = PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Get(context)
			End If
			If PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Expression IsNot Nothing Then
				fd.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Get(context)
			End If
			' ISDECEASED is nullable. A bound expression that yields Nothing clears the flag
			' rather than setting it to False.
			If ISDECEASED.Expression IsNot Nothing Then
				fd.ISDECEASED = ISDECEASED.Get(context)
			End If
			' The date of death is written independently of ISDECEASED. Binding DECEASEDDATE while
			' ISDECEASED is unbound or False still stores the date. This step does not make one
			' field depend on the other.
			If DECEASEDDATE.Expression IsNot Nothing Then
				fd.DECEASEDDATE = DECEASEDDATE.Get(context)
			End If
			If EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Get(context)
			End If
			If EDUCATIONALHISTORY_ISPRIMARYRECORD.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_ISPRIMARYRECORD = EDUCATIONALHISTORY_ISPRIMARYRECORD.Get(context)
			End If
			If EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID = EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID.Get(context)
			End If
			If EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID = EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID.Get(context)
			End If
			If EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Get(context)
			End If
			' Class of is a nullable integer with no range check here. A year such as 1985, or any
			' other integer, is copied unchanged, and a bound Nothing clears it.
			If EDUCATIONALHISTORY_CLASSOF.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_CLASSOF = EDUCATIONALHISTORY_CLASSOF.Get(context)
			End If
			If EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Get(context)
			End If
			' EDUCATIONALHISTORY_GPA is a plain Decimal, not nullable like the other numbers here.
			' Once bound, it always writes a number. A variable left at its default writes 0
			' rather than clearing the GPA. No range is checked at this step, so a value such as
			' 4.5 or -1 reaches the form data unchanged.
			If EDUCATIONALHISTORY_GPA.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_GPA = EDUCATIONALHISTORY_GPA.Get(context)
			End If
			' The attendance start and end dates are FuzzyDate values written separately. An end
			' date earlier than the start date is not rejected at this step.
			If EDUCATIONALHISTORY_STARTDATE.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_STARTDATE = EDUCATIONALHISTORY_STARTDATE.Get(context)
			End If
			If EDUCATIONALHISTORY_ENDDATE.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_ENDDATE = EDUCATIONALHISTORY_ENDDATE.Get(context)
			End If
			If EDUCATIONALHISTORY_KNOWNNAME.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_KNOWNNAME = EDUCATIONALHISTORY_KNOWNNAME.Get(context)
			End If
			If EDUCATIONALHISTORY_FRATERNITY.Expression IsNot Nothing Then
				fd.EDUCATIONALHISTORY_FRATERNITY = EDUCATIONALHISTORY_FRATERNITY.Get(context)
			End If
			' SPOUSEID and the spouse name, title, gender and birth date fields below are copied
			' separately. If the workflow binds both a spouse identifier and spouse names, all of
			' them are set. Nothing here chooses between them or clears the ones not used.
			If SPOUSEID.Expression IsNot Nothing Then
				fd.SPOUSEID = SPOUSEID.Get(context)
			End If
			' The relationship and reciprocal codes are separate arguments. Setting one here does
			' not set or change the other.
			If SPOUSE_RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then
				fd.SPOUSE_RELATIONSHIPTYPECODEID = SPOUSE_RELATIONSHIPTYPECODEID.Get(context)
			End If
			If SPOUSE_RECIPROCALTYPECODEID.Expression IsNot Nothing Then
				fd.SPOUSE_RECIPROCALTYPECODEID = SPOUSE_RECIPROCALTYPECODEID.Get(context)
			End If
			If SPOUSE_KEYNAME.Expression IsNot Nothing Then
				fd.SPOUSE_KEYNAME = SPOUSE_KEYNAME.Get(context)
			End If
			If SPOUSE_FIRSTNAME.Expression IsNot Nothing Then
				fd.SPOUSE_FIRSTNAME = SPOUSE_FIRSTNAME.Get(context)
			End If
			If SPOUSE_MIDDLENAME.Expression IsNot Nothing Then
				fd.SPOUSE_MIDDLENAME = SPOUSE_MIDDLENAME.Get(context)
			End If
			If SPOUSE_MAIDENNAME.Expression IsNot Nothing Then
				fd.SPOUSE_MAIDENNAME = SPOUSE_MAIDENNAME.Get(context)
			End If
			If SPOUSE_NICKNAME.Expression IsNot Nothing Then
				fd.SPOUSE_NICKNAME = SPOUSE_NICKNAME.Get(context)
			End If
			If SPOUSE_TITLECODEID.Expression IsNot Nothing Then
				fd.SPOUSE_TITLECODEID = SPOUSE_TITLECODEID.Get(context)
			End If
			If SPOUSE_SUFFIXCODEID.Expression IsNot Nothing Then
				fd.SPOUSE_SUFFIXCODEID = SPOUSE_SUFFIXCODEID.Get(context)
			End If
			If SPOUSE_GENDERCODE.Expression IsNot Nothing Then
				fd.SPOUSE_GENDERCODE = SPOUSE_GENDERCODE.Get(context)
			End If
			If SPOUSE_BIRTHDATE.Expression IsNot Nothing Then
				fd.SPOUSE_BIRTHDATE = SPOUSE_BIRTHDATE.Get(context)
			End If
			' Spouse email follows the same pattern. The type and the address are guarded
			' separately, and binding one leaves the other as loaded.
			If SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then
				fd.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
			End If
			If SPOUSE_EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then
				fd.SPOUSE_EMAILADDRESS_EMAILADDRESS = SPOUSE_EMAILADDRESS_EMAILADDRESS.Get(context)
			End If
			' The three spouse copy flags are nullable booleans. A bound Nothing is written as
			' Nothing, which the form data can tell apart from False.
			If SPOUSE_COPY_ADDRESS.Expression IsNot Nothing Then
				fd.SPOUSE_COPY_ADDRESS = SPOUSE_COPY_ADDRESS.Get(context)
			End If
			If SPOUSE_COPY_PHONENUMBER.Expression IsNot Nothing Then
				fd.SPOUSE_COPY_PHONENUMBER = SPOUSE_COPY_PHONENUMBER.Get(context)
			End If
			If SPOUSE_COPY_EMAILADDRESS.Expression IsNot Nothing Then
				fd.SPOUSE_COPY_EMAILADDRESS = SPOUSE_COPY_EMAILADDRESS.Get(context)
			End If
			' The primary business works the same way. PRIMARYBUSINESSID and the PRIMARYBUSINESS_
			' name, phone, email, address and organization fields are separate arguments. Each is
			' written only when bound, and none is derived from another.
			If PRIMARYBUSINESSID.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESSID = PRIMARYBUSINESSID.Get(context)
			End If
			' As with the spouse, the business relationship and reciprocal codes are guarded
			' separately and are not derived from each other.
			If PRIMARYBUSINESS_RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = PRIMARYBUSINESS_RELATIONSHIPTYPECODEID.Get(context)
			End If
			If PRIMARYBUSINESS_RECIPROCALTYPECODEID.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_RECIPROCALTYPECODEID = PRIMARYBUSINESS_RECIPROCALTYPECODEID.Get(context)
			End If
			If PRIMARYBUSINESS_KEYNAME.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_KEYNAME = PRIMARYBUSINESS_KEYNAME.Get(context)
			End If
			' The business phone type and number are guarded separately. A number can be written
			' while the phone type keeps its loaded value.
			If PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_PHONE_PHONETYPECODEID = PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Get(context)
			End If
			If PRIMARYBUSINESS_PHONE_NUMBER.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_PHONE_NUMBER = PRIMARYBUSINESS_PHONE_NUMBER.Get(context)
			End If
			If PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
			End If
			If PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Get(context)
			End If
			' The business address follows the same partial rule as the primary address. Binding
			' only some of its parts updates just those parts and leaves the rest as loaded.
			If PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID.Get(context)
			End If
			If PRIMARYBUSINESS_ADDRESS_COUNTRYID.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_ADDRESS_COUNTRYID = PRIMARYBUSINESS_ADDRESS_COUNTRYID.Get(context)
			End If
			If PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK.Get(context)
			End If
			If PRIMARYBUSINESS_ADDRESS_CITY.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_ADDRESS_CITY = PRIMARYBUSINESS_ADDRESS_CITY.Get(context)
			End If
			If PRIMARYBUSINESS_ADDRESS_STATEID.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_ADDRESS_STATEID = PRIMARYBUSINESS_ADDRESS_STATEID.Get(context)
			End If
			If PRIMARYBUSINESS_ADDRESS_POSTCODE.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_ADDRESS_POSTCODE = PRIMARYBUSINESS_ADDRESS_POSTCODE.Get(context)
			End If
			If PRIMARYBUSINESS_ADDRESS_CART.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_ADDRESS_CART = PRIMARYBUSINESS_ADDRESS_CART.Get(context)
			End If
			If PRIMARYBUSINESS_ADDRESS_DPC.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_ADDRESS_DPC = PRIMARYBUSINESS_ADDRESS_DPC.Get(context)
			End If
			If PRIMARYBUSINESS_ADDRESS_LOT.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_ADDRESS_LOT = PRIMARYBUSINESS_ADDRESS_LOT.Get(context)
			End If
			If PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_ADDRESS_DONOTMAIL = PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Get(context)
			End If
			If PRIMARYBUSINESS_INDUSTRYCODEID.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_INDUSTRYCODEID = PRIMARYBUSINESS_INDUSTRYCODEID.Get(context)
			End If
			' The business counts follow the same rule as NUMEMPLOYEES and NUMSUBSIDIARIES. There
			' is no range check, and a bound Nothing clears the value.
			If PRIMARYBUSINESS_NUMEMPLOYEES.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_NUMEMPLOYEES = PRIMARYBUSINESS_NUMEMPLOYEES.Get(context)
			End If
			If PRIMARYBUSINESS_NUMSUBSIDIARIES.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_NUMSUBSIDIARIES = PRIMARYBUSINESS_NUMSUBSIDIARIES.Get(context)
			End If
			If PRIMARYBUSINESS_WEBADDRESS.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_WEBADDRESS = PRIMARYBUSINESS_WEBADDRESS.Get(context)
			End If
			If PRIMARYBUSINESS_PARENTCORPID.Expression IsNot Nothing Then
				fd.PRIMARYBUSINESS_PARENTCORPID = PRIMARYBUSINESS_PARENTCORPID.Get(context)
			End If
			' CONSTIT_SECURITY_ATTRIBUTEID is written only when bound. An unbound argument keeps
			' the loaded security setting, and a bound Nothing clears it.
			If CONSTIT_SECURITY_ATTRIBUTEID.Expression IsNot Nothing Then
				' No block reads a value that another block writes. Each block reads one argument
				' and assigns the property of the same name, so the order of the blocks does not
				' change the values stored.
				fd.CONSTIT_SECURITY_ATTRIBUTEID = CONSTIT_SECURITY_ATTRIBUTEID.Get(context)
			End If
			
		End Sub


	End Class

End Namespace
