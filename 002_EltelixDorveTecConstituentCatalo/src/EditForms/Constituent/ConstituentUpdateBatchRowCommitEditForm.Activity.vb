Imports System.Activities
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.WebAPI
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Namespace EditForms.Constituent
''' <summary>
''' A workflow activity that copies its InArgument properties onto a
''' ConstituentUpdateBatchRowCommitEditFormData object handed in through the FormDataAssignValues
''' base class. Each property feeds the form field of the same name and type. The class is
''' NotInheritable, so the mapping cannot be extended by subclassing. Adding a field needs both a
''' property here and a matching block in AssignValuesToFormData; a property without a block is
''' never copied.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentUpdateBatchRowCommitEditForm (Assign Values)")>
Public NotInheritable Class ConstituentUpdateBatchRowCommitEditFormAssignValues
    Inherits FormDataAssignValues(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentUpdateBatchRowCommitEditFormData)
    
    ''' <summary>
    '''Sets the type of constituent (Constituent.CONSTITUENTTYPECODE)
    ''' </summary>
	Public Property CONSTITUENTTYPECODE As InArgument(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentUpdateBatchRowCommitEditFormData.CONSTITUENTTYPECODEVALUES)

    ''' <summary>
    '''Specifies the constituent's birthdate (Constituent.BIRTHDATE)
    ''' </summary>
	Public Property BIRTHDATE As InArgument(Of FuzzyDate)

    ''' <summary>
    '''Specifies the constituent's first name (Constituent.FIRSTNAME)
    ''' </summary>
	Public Property FIRSTNAME As InArgument(Of String)

    ''' <summary>
    '''Specifies the constituent's gender (Constituent.GENDERCODE)
    ''' </summary>
	Public Property GENDERCODE As InArgument(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentUpdateBatchRowCommitEditFormData.GENDERCODEVALUES)

    ''' <summary>
    '''Indicates whether this constituent has given anonymously in the past (Constituent.GIVESANONYMOUSLY)
    ''' </summary>
	Public Property GIVESANONYMOUSLY As InArgument(Of System.Nullable(Of Boolean))

    ''' <summary>
    '''The constituent's key name used for sorting (Constituent.KEYNAME)
    ''' </summary>
	Public Property KEYNAME As InArgument(Of String)

    ''' <summary>
    '''A lookup ID that is assigned to the constituent (Constituent.LOOKUP_ID)
    ''' </summary>
	Public Property LOOKUP_ID As InArgument(Of String)

    ''' <summary>
    '''Identifies the constituent's maiden name (Constituent.MAIDENNAME)
    ''' </summary>
	Public Property MAIDENNAME As InArgument(Of String)

    ''' <summary>
    '''Identifies the constituent's middle name(s) (Constituent.MIDDLENAME)
    ''' </summary>
	Public Property MIDDLENAME As InArgument(Of String)

    ''' <summary>
    '''Identifies the constituent's nickname (Constituent.NICKNAME)
    ''' </summary>
	Public Property NICKNAME As InArgument(Of String)

    ''' <summary>
    '''Specifies a code indicating the constituent's suffix (Constituent.SUFFIXCODEID)
    ''' </summary>
	Public Property SUFFIXCODEID As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    '''Specifies a code indicating the constituent's title (Constituent.TITLECODEID)
    ''' </summary>
	Public Property TITLECODEID As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    '''Specifies the constituent's website address (Constituent.WEBADDRESS)
    ''' </summary>
	Public Property WEBADDRESS As InArgument(Of String)

    ''' <summary>
    '''Indicates whether the constituent is deceased (Constituent.DECEASED)
    ''' </summary>
	Public Property DECEASED As InArgument(Of System.Nullable(Of Boolean))

    ''' <summary>
    '''The constituent's date of death (Constituent.DECEASEDDATE)
    ''' </summary>
	Public Property DECEASEDDATE As InArgument(Of FuzzyDate)

    ''' <summary>
    '''Identifies the constituent's home or preferred site (Constituent.CONSTITUENT_SITEID)
    ''' </summary>
	Public Property CONSTITUENT_SITEID As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    '''References a fundraiser that is assigned as a constituent's prospect manager (Constituent.PROSPECTMANAGERFUNDRAISERID)
    ''' </summary>
	Public Property PROSPECTMANAGERFUNDRAISERID As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    '''Specifies the constituent's group type (Constituent.GROUPTYPEID)
    ''' </summary>
	Public Property GROUPTYPEID As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    '''Specifies the constituent's group description (Constituent.GROUPDESCRIPTION)
    ''' </summary>
	Public Property GROUPDESCRIPTION As InArgument(Of String)

    ''' <summary>
    '''Specifies the constituent's group start date (Constituent.GROUPSTARTDATE)
    ''' </summary>
	Public Property GROUPSTARTDATE As InArgument(Of System.Nullable(Of DateTime))

    ''' <summary>
    '''Specifies an industry (Constituent.ORG_INDUSTRYCODEID)
    ''' </summary>
	Public Property ORG_INDUSTRYCODEID As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    '''Specifies the constituent's number of employees (Constituent.ORG_NUMEMPLOYEES)
    ''' </summary>
	Public Property ORG_NUMEMPLOYEES As InArgument(Of System.Nullable(Of Integer))

    ''' <summary>
    '''Identifies the number of times this constituent (organization) has been named as the parent organization for its subsidiaries (Constituent.ORG_NUMSUBSIDIARIES)
    ''' </summary>
	Public Property ORG_NUMSUBSIDIARIES As InArgument(Of System.Nullable(Of Integer))

    ''' <summary>
    '''Specifies the organization's parent or corporate organization (Constituent.ORG_PARENTCORPID)
    ''' </summary>
	Public Property ORG_PARENTCORPID As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    '''Specifies the constituent's marital status (Constituent.MARITALSTATUSCODEID)
    ''' </summary>
	Public Property MARITALSTATUSCODEID As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    '''The constituent's spouse record (Constituent.SPOUSE_ID)
    ''' </summary>
	Public Property SPOUSE_ID As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    '''Specifies a code indicating the title of this constituent's spouse (Constituent.SPOUSE_TITLECODEID)
    ''' </summary>
	Public Property SPOUSE_TITLECODEID As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    '''Specifies the spouse's first name (Constituent.SPOUSE_FIRSTNAME)
    ''' </summary>
	Public Property SPOUSE_FIRSTNAME As InArgument(Of String)

    ''' <summary>
    '''Identifies the spouse's nickname (Constituent.SPOUSE_NICKNAME)
    ''' </summary>
	Public Property SPOUSE_NICKNAME As InArgument(Of String)

    ''' <summary>
    '''Identifies the spouse's middle name(s) (Constituent.SPOUSE_MIDDLENAME)
    ''' </summary>
	Public Property SPOUSE_MIDDLENAME As InArgument(Of String)

    ''' <summary>
    '''Identifies the spouse's maiden name (Constituent.SPOUSE_MAIDENNAME)
    ''' </summary>
	Public Property SPOUSE_MAIDENNAME As InArgument(Of String)

    ''' <summary>
    '''Specifies the spouse's last name (Constituent.SPOUSE_LASTNAME)
    ''' </summary>
	Public Property SPOUSE_LASTNAME As InArgument(Of String)

    ''' <summary>
    '''Specifies a code indicating the spouse's suffix (Constituent.SPOUSE_SUFFIXCODEID)
    ''' </summary>
	Public Property SPOUSE_SUFFIXCODEID As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    '''Specifies the spouse's birthdate (Constituent.SPOUSE_BIRTHDATE)
    ''' </summary>
	Public Property SPOUSE_BIRTHDATE As InArgument(Of FuzzyDate)

    ''' <summary>
    '''Specifies the gender of this constituent's spouse (Constituent.SPOUSE_GENDERCODE)
    ''' </summary>
	Public Property SPOUSE_GENDERCODE As InArgument(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentUpdateBatchRowCommitEditFormData.SPOUSE_GENDERCODEVALUES)

    ''' <summary>
    '''A lookup ID that is assigned to the the spouse (Constituent.SPOUSE_LOOKUPID)
    ''' </summary>
	Public Property SPOUSE_LOOKUPID As InArgument(Of String)

    ''' <summary>
    '''Identifies the type of relationship between this constituent and their spouse (Constituent.SPOUSE_RELATIONSHIPTYPECODEID)
    ''' </summary>
	Public Property SPOUSE_RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    '''Identifies the type of reciprocal relationship between the selected spouse and this constituent (Constituent.SPOUSE_RECIPROCALTYPECODEID)
    ''' </summary>
	Public Property SPOUSE_RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    '''The business of this constituent (Constituent.BUSINESS_ID)
    ''' </summary>
	Public Property BUSINESS_ID As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    '''Identifies the text that you want to appear at the top of the mailing label (e.g., the business name) and at the beginning of any correspondence (Constituent.BUSINESS_ADDRESSBLOCK)
    ''' </summary>
	Public Property BUSINESS_ADDRESSBLOCK As InArgument(Of String)

    ''' <summary>
    '''Specifies a code indicating the type of business address (Constituent.BUSINESS_ADDRESSTYPECODEID)
    ''' </summary>
	Public Property BUSINESS_ADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    '''Provides CART (live line of travel) information to ensure that mail arrives properly (Constituent.BUSINESS_CART)
    ''' </summary>
	Public Property BUSINESS_CART As InArgument(Of String)

    ''' <summary>
    '''Specifies the city of this constituent's business address (Constituent.BUSINESS_CITY)
    ''' </summary>
	Public Property BUSINESS_CITY As InArgument(Of String)

    ''' <summary>
    '''Identifies the country for the business address (Constituent.BUSINESS_COUNTRYID)
    ''' </summary>
	Public Property BUSINESS_COUNTRYID As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    '''Indicates whether or not the "do not mail" flag is turned on for this constituent's business address (Constituent.BUSINESS_DONOTMAIL)
    ''' </summary>
	Public Property BUSINESS_DONOTMAIL As InArgument(Of System.Nullable(Of Boolean))

    ''' <summary>
    '''Specifies a code indicating the reason for the "do not mail" flag on this constituent's business address (Constituent.BUSINESS_DONOTMAILREASONCODEID)
    ''' </summary>
	Public Property BUSINESS_DONOTMAILREASONCODEID As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    '''Provides DPC information to ensure that mail arrives properly (Constituent.BUSINESS_DPC)
    ''' </summary>
	Public Property BUSINESS_DPC As InArgument(Of String)

    ''' <summary>
    '''Specifies the business address's email address (Constituent.BUSINESS_EMAILADDRESS)
    ''' </summary>
	Public Property BUSINESS_EMAILADDRESS As InArgument(Of String)

    ''' <summary>
    '''Specifies a code indicating the business email address type (Constituent.BUSINESS_EMAILADDRESSTYPECODEID)
    ''' </summary>
	Public Property BUSINESS_EMAILADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    '''Specifies a code indicating the business's industry (Constituent.BUSINESS_INDUSTRYCODEID)
    ''' </summary>
	Public Property BUSINESS_INDUSTRYCODEID As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    '''Import lookup ID for the business address' constituent (Constituent.BUSINESS_LOOKUPID)
    ''' </summary>
	Public Property BUSINESS_LOOKUPID As InArgument(Of String)

    ''' <summary>
    '''Identifies the lot or parcel number that represents the location of this constituent's business address (Constituent.BUSINESS_LOT)
    ''' </summary>
	Public Property BUSINESS_LOT As InArgument(Of String)

    ''' <summary>
    '''Specifies the business's name (Constituent.BUSINESS_NAME)
    ''' </summary>
	Public Property BUSINESS_NAME As InArgument(Of String)

    ''' <summary>
    '''Specifies the business's number of employees (Constituent.BUSINESS_NUMEMPLOYEES)
    ''' </summary>
	Public Property BUSINESS_NUMEMPLOYEES As InArgument(Of System.Nullable(Of Integer))

    ''' <summary>
    '''Indicates the number of subsidiaries (other that its primary office) that this business has (Constituent.BUSINESS_NUMSUBSIDIARIES)
    ''' </summary>
	Public Property BUSINESS_NUMSUBSIDIARIES As InArgument(Of System.Nullable(Of Integer))

    ''' <summary>
    '''Identifies the constituent's parent organization (Constituent.BUSINESS_PARENTCORPID)
    ''' </summary>
	Public Property BUSINESS_PARENTCORPID As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    '''Specifies the business address's phonenumber (Constituent.BUSINESS_PHONENUMBER)
    ''' </summary>
	Public Property BUSINESS_PHONENUMBER As InArgument(Of String)

    ''' <summary>
    '''Specifies the phonenumber's country (Constituent.BUSINESS_PHONE_COUNTRYID)
    ''' </summary>
	Public Property BUSINESS_PHONE_COUNTRYID As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    '''Specifies a code indicating the business phone type (Constituent.BUSINESS_PHONETYPECODEID)
    ''' </summary>
	Public Property BUSINESS_PHONETYPECODEID As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    '''Identifies the relationship this business has to the currently selected constituent (Constituent.BUSINESS_RELATIONSHIPTYPECODEID)
    ''' </summary>
	Public Property BUSINESS_RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    '''Identifies the type of reciprocal relationship (Constituent.BUSINESS_RECIPROCALTYPECODEID)
    ''' </summary>
	Public Property BUSINESS_RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    '''Specifies the state (Constituent.BUSINESS_STATEID)
    ''' </summary>
	Public Property BUSINESS_STATEID As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    '''Specifies the business address's website address (Constituent.BUSINESS_WEBADDRESS)
    ''' </summary>
	Public Property BUSINESS_WEBADDRESS As InArgument(Of String)

    ''' <summary>
    '''Specifies the constituent's business address's zipcode (Constituent.BUSINESS_POSTCODE)
    ''' </summary>
	Public Property BUSINESS_POSTCODE As InArgument(Of String)

    ''' <summary>
    '''Used by a client user to indicate that only validation should be performed (no record should be created or updated) (ConstituentUpdateBatchRowCommitEditFormData.VALIDATEONLY)
    ''' </summary>
	Public Property VALIDATEONLY As InArgument(Of System.Nullable(Of Boolean))

    ''' <summary>
    '''Specifies the type of relationship between the selected spouse and this constituent (Constituent.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST)
    ''' </summary>
	Public Property SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    '''Identifies the relationship from the selected spouse to this constituent (Constituent.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST)
    ''' </summary>
	Public Property SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    '''Identifies the relationship this business has to the currently selected constituent (Constituent.BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST)
    ''' </summary>
	Public Property BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    '''Identifies the type of reciprocal relationship (Constituent.BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST)
    ''' </summary>
	Public Property BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    '''Indicates the presence of a primary relationship between this business constituent and the primary constituent (Constituent.BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS)
    ''' </summary>
	Public Property BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of Boolean))

    ''' <summary>
    '''Represents the percentage of possible match for primary soft credit (Constituent.BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR)
    ''' </summary>
	Public Property BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)

    ''' <summary>
    '''Indicates the presence of a reciprocal relationship between the primary constituent and this business constituent (Constituent.BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS)
    ''' </summary>
	Public Property BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of Boolean))

    ''' <summary>
    '''Represents the percentage of possible match for reciprocal soft credit (Constituent.BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR)
    ''' </summary>
	Public Property BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)

    ''' <summary>
    '''Identifies the type of primary relationship between this business constituent and the primary constitutent (Constituent.BUSINESS_PRIMARYRECOGNITIONTYPECODEID)
    ''' </summary>
	Public Property BUSINESS_PRIMARYRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    '''Identifies the type of reciprocal recognition that this business constitutent has with the primary constitutent (Constituent.BUSINESS_RECIPROCALRECOGNITIONTYPECODEID)
    ''' </summary>
	Public Property BUSINESS_RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    '''Specifies the date when the constituent's email address started being used (Constituent.BUSINESS_EMAILADDRESSSTARTDATE)
    ''' </summary>
	Public Property BUSINESS_EMAILADDRESSSTARTDATE As InArgument(Of System.Nullable(Of DateTime))

    ''' <summary>
    '''Indicates the presence of a primary relationship between the selected spouse and this constituent (Constituent.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS)
    ''' </summary>
	Public Property SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of Boolean))

    ''' <summary>
    '''Represents the percentage of possible match for primary soft credit (Constituent.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR)
    ''' </summary>
	Public Property SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)

    ''' <summary>
    '''Indicates the presence of a reciprocal relationship between this constituent and the reported spouse (Constituent.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS)
    ''' </summary>
	Public Property SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of Boolean))

    ''' <summary>
    '''Represents the percentage of possible match for reciprocal soft credit (Constituent.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR)
    ''' </summary>
	Public Property SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)

    ''' <summary>
    '''Identifies the type of primary relationship between the selected spouse and this constitutent (Constituent.SPOUSE_PRIMARYRECOGNITIONTYPECODEID)
    ''' </summary>
	Public Property SPOUSE_PRIMARYRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    '''Identifies the type of reciprocal recognition that this constitutent has with the selected spouse (Constituent.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID)
    ''' </summary>
	Public Property SPOUSE_RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    '''Reference to the batch's owner (Batch.OWNERID)
    ''' </summary>
	Public Property BATCHOWNERID As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    '''Specifies the ID of the store row (Constituent.BATCHROWID)
    ''' </summary>
	Public Property BATCHROWID As InArgument(Of System.Nullable(Of Guid))

    ''' <summary>
    '''Specifies the import lookup id of the spouse (Constituent.SPOUSE_IMPORTLOOKUPID)
    ''' </summary>
	Public Property SPOUSE_IMPORTLOOKUPID As InArgument(Of String)

    ''' <summary>
    ''' Override the default implementation in the base class, to assign InArguments to FormData
    ''' </summary>
	Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentUpdateBatchRowCommitEditFormData)
	  ' This method decides per field whether to write, and the test is on the argument's
	  ' Expression, not on its value. An argument left unbound in the workflow is skipped, so the
	  ' form field keeps whatever it held before this step ran. An argument that is bound to an
	  ' expression yielding Nothing is written, so the field is overwritten with Nothing. That
	  ' keeps "not supplied" apart from "supplied as empty". The arg variable holds only the
	  ' expression for this test; the value is read separately through Get(context), which
	  ' evaluates the argument for the current execution.
	  Dim arg As Activity
	  ' CONSTITUENTTYPECODE, like GENDERCODE and SPOUSE_GENDERCODE, is an enum type and not
	  ' nullable. When bound it always writes one of the enum values and cannot clear the field.
	  arg = Me.CONSTITUENTTYPECODE.Expression
	  If arg IsNot Nothing Then
	      fd.CONSTITUENTTYPECODE = Me.CONSTITUENTTYPECODE.Get(context)
	  End If
	  ' Each block reads one argument and writes one field. No block reads a field set by another
	  ' block, so within this method the blocks can be reordered, added or removed without
	  ' affecting the rest.
	  arg = Me.BIRTHDATE.Expression
	  If arg IsNot Nothing Then
	      fd.BIRTHDATE = Me.BIRTHDATE.Get(context)
	  End If
	  arg = Me.FIRSTNAME.Expression
	  If arg IsNot Nothing Then
	      fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
	  End If
	  arg = Me.GENDERCODE.Expression
	  If arg IsNot Nothing Then
	      fd.GENDERCODE = Me.GENDERCODE.Get(context)
	  End If
	  arg = Me.GIVESANONYMOUSLY.Expression
	  If arg IsNot Nothing Then
	      fd.GIVESANONYMOUSLY = Me.GIVESANONYMOUSLY.Get(context)
	  End If
	  arg = Me.KEYNAME.Expression
	  If arg IsNot Nothing Then
	      fd.KEYNAME = Me.KEYNAME.Get(context)
	  End If
	  arg = Me.LOOKUP_ID.Expression
	  If arg IsNot Nothing Then
	      fd.LOOKUP_ID = Me.LOOKUP_ID.Get(context)
	  End If
	  arg = Me.MAIDENNAME.Expression
	  If arg IsNot Nothing Then
	      fd.MAIDENNAME = Me.MAIDENNAME.Get(context)
	  End If
	  arg = Me.MIDDLENAME.Expression
	  If arg IsNot Nothing Then
	      fd.MIDDLENAME = Me.MIDDLENAME.Get(context)
	  End If
	  arg = Me.NICKNAME.Expression
	  If arg IsNot Nothing Then
	      fd.NICKNAME = Me.NICKNAME.Get(context)
	  End If
	  arg = Me.SUFFIXCODEID.Expression
	  If arg IsNot Nothing Then
	      fd.SUFFIXCODEID = Me.SUFFIXCODEID.Get(context)
	  End If
	  arg = Me.TITLECODEID.Expression
	  If arg IsNot Nothing Then
	      fd.TITLECODEID = Me.TITLECODEID.Get(context)
	  End If
	  arg = Me.WEBADDRESS.Expression
	  If arg IsNot Nothing Then
	      fd.WEBADDRESS = Me.WEBADDRESS.Get(context)
	  End If
	  ' DECEASED and DECEASEDDATE are copied separately with no check between them. Binding only
	  ' one leaves the other as it was, and a date can be written while the flag is False or
	  ' Nothing.
	  arg = Me.DECEASED.Expression
	  If arg IsNot Nothing Then
	      fd.DECEASED = Me.DECEASED.Get(context)
	  End If
	  arg = Me.DECEASEDDATE.Expression
	  If arg IsNot Nothing Then
	      fd.DECEASEDDATE = Me.DECEASEDDATE.Get(context)
	  End If
	  arg = Me.CONSTITUENT_SITEID.Expression
	  If arg IsNot Nothing Then
	      fd.CONSTITUENT_SITEID = Me.CONSTITUENT_SITEID.Get(context)
	  End If
	  arg = Me.PROSPECTMANAGERFUNDRAISERID.Expression
	  If arg IsNot Nothing Then
	      fd.PROSPECTMANAGERFUNDRAISERID = Me.PROSPECTMANAGERFUNDRAISERID.Get(context)
	  End If
	  arg = Me.GROUPTYPEID.Expression
	  If arg IsNot Nothing Then
	      fd.GROUPTYPEID = Me.GROUPTYPEID.Get(context)
	  End If
	  arg = Me.GROUPDESCRIPTION.Expression
	  If arg IsNot Nothing Then
	      fd.GROUPDESCRIPTION = Me.GROUPDESCRIPTION.Get(context)
	  End If
	  arg = Me.GROUPSTARTDATE.Expression
	  If arg IsNot Nothing Then
	      fd.GROUPSTARTDATE = Me.GROUPSTARTDATE.Get(context)
	  End If
	  arg = Me.ORG_INDUSTRYCODEID.Expression
	  If arg IsNot Nothing Then
	      fd.ORG_INDUSTRYCODEID = Me.ORG_INDUSTRYCODEID.Get(context)
	  End If
	  ' No range check is made here. Any Integer, including zero or a negative number, is copied
	  ' as given, and a bound expression yielding Nothing clears the field. The same applies to
	  ' the other employee and subsidiary counts.
	  arg = Me.ORG_NUMEMPLOYEES.Expression
	  If arg IsNot Nothing Then
	      fd.ORG_NUMEMPLOYEES = Me.ORG_NUMEMPLOYEES.Get(context)
	  End If
	  arg = Me.ORG_NUMSUBSIDIARIES.Expression
	  If arg IsNot Nothing Then
	      fd.ORG_NUMSUBSIDIARIES = Me.ORG_NUMSUBSIDIARIES.Get(context)
	  End If
	  arg = Me.ORG_PARENTCORPID.Expression
	  If arg IsNot Nothing Then
	      fd.ORG_PARENTCORPID = Me.ORG_PARENTCORPID.Get(context)
	  End If
	  arg = Me.MARITALSTATUSCODEID.Expression
	  If arg IsNot Nothing Then
	      fd.MARITALSTATUSCODEID = Me.MARITALSTATUSCODEID.Get(context)
	  End If
	  ' SPOUSE_ID and the spouse fields that follow are not tied together here. Each is written
	  ' only if its own argument is bound, so a new SPOUSE_ID can sit beside spouse names left
	  ' over from before.
	  arg = Me.SPOUSE_ID.Expression
	  If arg IsNot Nothing Then
	      fd.SPOUSE_ID = Me.SPOUSE_ID.Get(context)
	  End If
	  arg = Me.SPOUSE_TITLECODEID.Expression
	  If arg IsNot Nothing Then
	      fd.SPOUSE_TITLECODEID = Me.SPOUSE_TITLECODEID.Get(context)
	  End If
	  arg = Me.SPOUSE_FIRSTNAME.Expression
	  If arg IsNot Nothing Then
	      fd.SPOUSE_FIRSTNAME = Me.SPOUSE_FIRSTNAME.Get(context)
	  End If
	  arg = Me.SPOUSE_NICKNAME.Expression
	  If arg IsNot Nothing Then
	      fd.SPOUSE_NICKNAME = Me.SPOUSE_NICKNAME.Get(context)
	  End If
	  arg = Me.SPOUSE_MIDDLENAME.Expression
	  If arg IsNot Nothing Then
	      fd.SPOUSE_MIDDLENAME = Me.SPOUSE_MIDDLENAME.Get(context)
	  End If
	  arg = Me.SPOUSE_MAIDENNAME.Expression
	  If arg IsNot Nothing Then
	      fd.SPOUSE_MAIDENNAME = Me.SPOUSE_MAIDENNAME.Get(context)
	  End If
	  arg = Me.SPOUSE_LASTNAME.Expression
	  If arg IsNot Nothing Then
	      fd.SPOUSE_LASTNAME = Me.SPOUSE_LASTNAME.Get(context)
	  End If
	  arg = Me.SPOUSE_SUFFIXCODEID.Expression
	  If arg IsNot Nothing Then
	      fd.SPOUSE_SUFFIXCODEID = Me.SPOUSE_SUFFIXCODEID.Get(context)
	  End If
	  arg = Me.SPOUSE_BIRTHDATE.Expression
	  If arg IsNot Nothing Then
	      fd.SPOUSE_BIRTHDATE = Me.SPOUSE_BIRTHDATE.Get(context)
	  End If
	  arg = Me.SPOUSE_GENDERCODE.Expression
	  If arg IsNot Nothing Then
	      fd.SPOUSE_GENDERCODE = Me.SPOUSE_GENDERCODE.Get(context)
	  End If
	  arg = Me.SPOUSE_LOOKUPID.Expression
	  If arg IsNot Nothing Then
	      fd.SPOUSE_LOOKUPID = Me.SPOUSE_LOOKUPID.Get(context)
	  End If
	  arg = Me.SPOUSE_RELATIONSHIPTYPECODEID.Expression
	  If arg IsNot Nothing Then
	      fd.SPOUSE_RELATIONSHIPTYPECODEID = Me.SPOUSE_RELATIONSHIPTYPECODEID.Get(context)
	  End If
	  arg = Me.SPOUSE_RECIPROCALTYPECODEID.Expression
	  If arg IsNot Nothing Then
	      fd.SPOUSE_RECIPROCALTYPECODEID = Me.SPOUSE_RECIPROCALTYPECODEID.Get(context)
	  End If
	  ' BUSINESS_ID and the business address, phone and email fields below follow the same rule.
	  ' Each field depends on its own binding only, and none is cleared because BUSINESS_ID
	  ' changed or was left out.
	  arg = Me.BUSINESS_ID.Expression
	  If arg IsNot Nothing Then
	      fd.BUSINESS_ID = Me.BUSINESS_ID.Get(context)
	  End If
	  arg = Me.BUSINESS_ADDRESSBLOCK.Expression
	  If arg IsNot Nothing Then
	      fd.BUSINESS_ADDRESSBLOCK = Me.BUSINESS_ADDRESSBLOCK.Get(context)
	  End If
	  arg = Me.BUSINESS_ADDRESSTYPECODEID.Expression
	  If arg IsNot Nothing Then
	      fd.BUSINESS_ADDRESSTYPECODEID = Me.BUSINESS_ADDRESSTYPECODEID.Get(context)
	  End If
	  arg = Me.BUSINESS_CART.Expression
	  If arg IsNot Nothing Then
	      fd.BUSINESS_CART = Me.BUSINESS_CART.Get(context)
	  End If
	  arg = Me.BUSINESS_CITY.Expression
	  If arg IsNot Nothing Then
	      fd.BUSINESS_CITY = Me.BUSINESS_CITY.Get(context)
	  End If
	  arg = Me.BUSINESS_COUNTRYID.Expression
	  If arg IsNot Nothing Then
	      fd.BUSINESS_COUNTRYID = Me.BUSINESS_COUNTRYID.Get(context)
	  End If
	  arg = Me.BUSINESS_DONOTMAIL.Expression
	  If arg IsNot Nothing Then
	      fd.BUSINESS_DONOTMAIL = Me.BUSINESS_DONOTMAIL.Get(context)
	  End If
	  arg = Me.BUSINESS_DONOTMAILREASONCODEID.Expression
	  If arg IsNot Nothing Then
	      fd.BUSINESS_DONOTMAILREASONCODEID = Me.BUSINESS_DONOTMAILREASONCODEID.Get(context)
	  End If
	  arg = Me.BUSINESS_DPC.Expression
	  If arg IsNot Nothing Then
	      fd.BUSINESS_DPC = Me.BUSINESS_DPC.Get(context)
	  End If
	  arg = Me.BUSINESS_EMAILADDRESS.Expression
	  If arg IsNot Nothing Then
	      fd.BUSINESS_EMAILADDRESS = Me.BUSINESS_EMAILADDRESS.Get(context)
	  End If
	  arg = Me.BUSINESS_EMAILADDRESSTYPECODEID.Expression
	  If arg IsNot Nothing Then
	      fd.BUSINESS_EMAILADDRESSTYPECODEID = Me.BUSINESS_EMAILADDRESSTYPECODEID.Get(context)
	  End If
	  arg = Me.BUSINESS_INDUSTRYCODEID.Expression
	  If arg IsNot Nothing Then
	      fd.BUSINESS_INDUSTRYCODEID = Me.BUSINESS_INDUSTRYCODEID.Get(context)
	  End If
	  arg = Me.BUSINESS_LOOKUPID.Expression
	  If arg IsNot Nothing Then
	      fd.BUSINESS_LOOKUPID = Me.BUSINESS_LOOKUPID.Get(context)
	  End If
	  arg = Me.BUSINESS_LOT.Expression
	  If arg IsNot Nothing Then
	      fd.BUSINESS_LOT = Me.BUSINESS_LOT.Get(context)
	  End If
	  arg = Me.BUSINESS_NAME.Expression
	  If arg IsNot Nothing Then
	      fd.BUSINESS_NAME = Me.BUSINESS_NAME.Get(context)
	  End If
	  arg = Me.BUSINESS_NUMEMPLOYEES.Expression
	  If arg IsNot Nothing Then
	      fd.BUSINESS_NUMEMPLOYEES = Me.BUSINESS_NUMEMPLOYEES.Get(context)
	  End If
	  arg = Me.BUSINESS_NUMSUBSIDIARIES.Expression
	  If arg IsNot Nothing Then
	      fd.BUSINESS_NUMSUBSIDIARIES = Me.BUSINESS_NUMSUBSIDIARIES.Get(context)
	  End If
	  arg = Me.BUSINESS_PARENTCORPID.Expression
	  If arg IsNot Nothing Then
	      fd.BUSINESS_PARENTCORPID = Me.BUSINESS_PARENTCORPID.Get(context)
	  End If
	  arg = Me.BUSINESS_PHONENUMBER.Expression
	  If arg IsNot Nothing Then
	      fd.BUSINESS_PHONENUMBER = Me.BUSINESS_PHONENUMBER.Get(context)
	  End If
	  arg = Me.BUSINESS_PHONE_COUNTRYID.Expression
	  If arg IsNot Nothing Then
	      fd.BUSINESS_PHONE_COUNTRYID = Me.BUSINESS_PHONE_COUNTRYID.Get(context)
	  End If
	  arg = Me.BUSINESS_PHONETYPECODEID.Expression
	  If arg IsNot Nothing Then
	      fd.BUSINESS_PHONETYPECODEID = Me.BUSINESS_PHONETYPECODEID.Get(context)
	  End If
	  arg = Me.BUSINESS_RELATIONSHIPTYPECODEID.Expression
	  If arg IsNot Nothing Then
	      fd.BUSINESS_RELATIONSHIPTYPECODEID = Me.BUSINESS_RELATIONSHIPTYPECODEID.Get(context)
	  End If
	  arg = Me.BUSINESS_RECIPROCALTYPECODEID.Expression
	  If arg IsNot Nothing Then
	      fd.BUSINESS_RECIPROCALTYPECODEID = Me.BUSINESS_RECIPROCALTYPECODEID.Get(context)
	  End If
	  arg = Me.BUSINESS_STATEID.Expression
	  If arg IsNot Nothing Then
	      fd.BUSINESS_STATEID = Me.BUSINESS_STATEID.Get(context)
	  End If
	  arg = Me.BUSINESS_WEBADDRESS.Expression
	  If arg IsNot Nothing Then
	      fd.BUSINESS_WEBADDRESS = Me.BUSINESS_WEBADDRESS.Get(context)
	  End If
	  arg = Me.BUSINESS_POSTCODE.Expression
	  If arg IsNot Nothing Then
	      fd.BUSINESS_POSTCODE = Me.BUSINESS_POSTCODE.Get(context)
	  End If
	  ' VALIDATEONLY is only copied here like any other field. Nothing in this method behaves
	  ' differently whether it is True, False or Nothing.
	  arg = Me.VALIDATEONLY.Expression
	  If arg IsNot Nothing Then
	      fd.VALIDATEONLY = Me.VALIDATEONLY.Get(context)
	  End If
	  ' The SIMPLELIST fields are copied independently of SPOUSE_RELATIONSHIPTYPECODEID and
	  ' SPOUSE_RECIPROCALTYPECODEID above. When both members of a pair are bound, both are
	  ' written. This method neither chooses between them nor checks that they agree.
	  arg = Me.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST.Expression
	  If arg IsNot Nothing Then
	      fd.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST = Me.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST.Get(context)
	  End If
	  arg = Me.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST.Expression
	  If arg IsNot Nothing Then
	      fd.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST = Me.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST.Get(context)
	  End If
	  ' As with the spouse pair, the business SIMPLELIST fields are written apart from
	  ' BUSINESS_RELATIONSHIPTYPECODEID and BUSINESS_RECIPROCALTYPECODEID, without any comparison.
	  arg = Me.BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST.Expression
	  If arg IsNot Nothing Then
	      fd.BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST = Me.BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST.Get(context)
	  End If
	  arg = Me.BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST.Expression
	  If arg IsNot Nothing Then
	      fd.BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST = Me.BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST.Get(context)
	  End If
	  ' Unlike the match factors, the RELATIONSHIPEXISTS flags are nullable Booleans. A bound
	  ' expression that yields Nothing therefore clears the flag. This step does not check the
	  ' flag against its match factor; each is written only on its own binding.
	  arg = Me.BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression
	  If arg IsNot Nothing Then
	      fd.BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Me.BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
	  End If
	  ' BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR is a plain Decimal, not a nullable one. Once bound
	  ' it always writes a number, so this step can never clear it to Nothing. Leaving it unbound
	  ' is the only way to keep the earlier value. The same holds for the other three match
	  ' factors further down.
	  arg = Me.BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR.Expression
	  If arg IsNot Nothing Then
	      fd.BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR = Me.BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
	  End If
	  arg = Me.BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression
	  If arg IsNot Nothing Then
	      fd.BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = Me.BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
	  End If
	  arg = Me.BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR.Expression
	  If arg IsNot Nothing Then
	      fd.BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR = Me.BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
	  End If
	  arg = Me.BUSINESS_PRIMARYRECOGNITIONTYPECODEID.Expression
	  If arg IsNot Nothing Then
	      fd.BUSINESS_PRIMARYRECOGNITIONTYPECODEID = Me.BUSINESS_PRIMARYRECOGNITIONTYPECODEID.Get(context)
	  End If
	  arg = Me.BUSINESS_RECIPROCALRECOGNITIONTYPECODEID.Expression
	  If arg IsNot Nothing Then
	      fd.BUSINESS_RECIPROCALRECOGNITIONTYPECODEID = Me.BUSINESS_RECIPROCALRECOGNITIONTYPECODEID.Get(context)
	  End If
	  arg = Me.BUSINESS_EMAILADDRESSSTARTDATE.Expression
	  If arg IsNot Nothing Then
	      fd.BUSINESS_EMAILADDRESSSTARTDATE = Me.BUSINESS_EMAILADDRESSSTARTDATE.Get(context)
	  End If
	  arg = Me.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression
	  If arg IsNot Nothing Then
	      fd.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Me.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
	  End If
	  arg = Me.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR.Expression
	  If arg IsNot Nothing Then
	      fd.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR = Me.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
	  End If
	  arg = Me.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression
	  If arg IsNot Nothing Then
	      fd.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = Me.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
	  End If
	  arg = Me.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR.Expression
	  If arg IsNot Nothing Then
	      fd.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR = Me.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
	  End If
	  arg = Me.SPOUSE_PRIMARYRECOGNITIONTYPECODEID.Expression
	  If arg IsNot Nothing Then
	      fd.SPOUSE_PRIMARYRECOGNITIONTYPECODEID = Me.SPOUSE_PRIMARYRECOGNITIONTYPECODEID.Get(context)
	  End If
	  arg = Me.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID.Expression
	  If arg IsNot Nothing Then
	      fd.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID = Me.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID.Get(context)
	  End If
	  ' BATCHOWNERID is described by its summary as the batch's owner (Batch.OWNERID), not a
	  ' constituent field. It is still copied by the same bound-or-skip rule.
	  arg = Me.BATCHOWNERID.Expression
	  If arg IsNot Nothing Then
	      fd.BATCHOWNERID = Me.BATCHOWNERID.Get(context)
	  End If
	  ' If BATCHROWID is left unbound, the form data keeps whatever row ID it already carried.
	  ' This step does not supply or check one.
	  arg = Me.BATCHROWID.Expression
	  If arg IsNot Nothing Then
	      fd.BATCHROWID = Me.BATCHROWID.Get(context)
	  End If
	  ' SPOUSE_IMPORTLOOKUPID is copied separately from SPOUSE_LOOKUPID above. The two are neither
	  ' compared nor derived from each other here.
	  arg = Me.SPOUSE_IMPORTLOOKUPID.Expression
	  If arg IsNot Nothing Then
	      fd.SPOUSE_IMPORTLOOKUPID = Me.SPOUSE_IMPORTLOOKUPID.Get(context)
	  End If
	End Sub
End Class
End Namespace
