Option Strict On
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient

Namespace EditForms.ConstituentBatchRow
''' <summary>
''' Workflow activity that edits one constituent batch row through the
''' ConstituentBatchRowEditForm10Data edit form. Each public InArgument matches a form data field of
''' the same name. The row's current data is loaded first, and only the fields whose argument is
''' bound in the workflow are overwritten. The third ActivityToolboxInfo argument is the toolbox
''' display name and matches this class name.
''' </summary>
<System.ComponentModel.Designer(GetType(EditFormDesigner))>
<GeneratedCode("SyneTro", "2010.7.1.0")>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentBatchRowEditForm10")>
Public NotInheritable Class ConstituentBatchRowEditForm10
	
	Inherits EditForm(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm10Data)
	
	''' <summary>
	''' The enum type is nested in the form data class, so the value is written without conversion.
	''' Nothing in this class ties the organization-only inputs (NUMEMPLOYEES, PARENTCORPID and so
	''' on) to this flag. They are written whether or not it says organization.
	''' </summary>
	Public Property ISORGANIZATION As InArgument(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm10Data.ISORGANIZATIONVALUES)

	''' <summary>
	''' String inputs have three outcomes. Left unbound, the loaded value stays. Bound to an
	''' expression that yields Nothing, the field is set to Nothing. Bound to an empty string, the
	''' field is set to an empty string.
	''' </summary>
	Public Property KEYNAME As InArgument(Of System.String)

	''' <summary>
	''' Passed through without trimming or case change, so a bound value with leading or trailing
	''' spaces is stored with those spaces. Nothing in this class builds it from KEYNAME or the
	''' reverse.
	''' </summary>
	Public Property FIRSTNAME As InArgument(Of System.String)

	''' <summary>
	''' Written separately from FIRSTNAME and KEYNAME. Binding only this argument changes the middle
	''' name and keeps the loaded first and key names as they are.
	''' </summary>
	Public Property MIDDLENAME As InArgument(Of System.String)

	''' <summary>
	''' No check here ties this value to GENDERCODE or any other input. A bound value is written
	''' whatever gender is bound or loaded.
	''' </summary>
	Public Property MAIDENNAME As InArgument(Of System.String)

	''' <summary>
	''' Removing this binding from a workflow that used to set it does not clear the stored
	''' nickname. To clear it, bind an expression that yields Nothing.
	''' </summary>
	Public Property NICKNAME As InArgument(Of System.String)

	''' <summary>
	''' Nullable ID inputs work the same way. If the bound expression yields Nothing, the stored ID
	''' is cleared. If the argument is unbound, the loaded ID is kept.
	''' </summary>
	Public Property TITLECODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	''' <summary>
	''' The Guid is written without any lookup. This class does not check that it names an existing
	''' code entry, so an unknown ID reaches the form data unchanged.
	''' </summary>
	Public Property SUFFIXCODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	''' <summary>
	''' FuzzyDate values are passed through as given. Nothing here checks them against DECEASEDDATE
	''' or any other date.
	''' </summary>
	Public Property BIRTHDATE As InArgument(Of Global.Eltelix.DorveTec.FuzzyDate)

	''' <summary>
	''' Typed by an enum nested in the form data class, like ISORGANIZATION. No Enum.IsDefined check
	''' is made, so an integer cast to this enum type is stored exactly as cast.
	''' </summary>
	Public Property GENDERCODE As InArgument(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm10Data.GENDERCODEVALUES)

	''' <summary>
	''' Stored as plain text. No URI parsing or scheme check happens in this class, so text that is
	''' not a well-formed URI is written unchanged.
	''' </summary>
	Public Property WEBADDRESS As InArgument(Of System.String)

	''' <summary>
	''' A separate field from PRIMARYBUSINESS_INDUSTRYCODEID. Each has its own block, so setting one
	''' leaves the other at its loaded value.
	''' </summary>
	Public Property INDUSTRYCODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	''' <summary>
	''' Matches PRIMARYBUSINESS_PARENTCORPID by name only. The two fields are set by separate
	''' blocks, and neither is copied into the other here.
	''' </summary>
	Public Property PARENTCORPID As InArgument(Of System.Nullable(Of Global.System.Guid))

	''' <summary>
	''' No range check is made here. A bound negative or zero count is written as given.
	''' </summary>
	Public Property NUMEMPLOYEES As InArgument(Of System.Nullable(Of Global.System.Int32))

	''' <summary>
	''' Worked case: the loaded value is 4. Left unbound, it stays 4. Bound to 0, it becomes 0.
	''' Bound to an expression yielding Nothing, it becomes Nothing. Zero and no value stay
	''' distinct.
	''' </summary>
	Public Property NUMSUBSIDIARIES As InArgument(Of System.Nullable(Of Global.System.Int32))

	''' <summary>
	''' First of the ADDRESS_ inputs. The group is not written as a unit, so binding only some
	''' address arguments leaves a mix of new and loaded address fields.
	''' </summary>
	Public Property ADDRESS_ADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	''' <summary>
	''' No link is kept between country and ADDRESS_STATEID. Changing only the country keeps the
	''' loaded state ID unless ADDRESS_STATEID is bound as well.
	''' </summary>
	Public Property ADDRESS_COUNTRYID As InArgument(Of System.Nullable(Of Global.System.Guid))

	''' <summary>
	''' Multi-line text passes through as one string. Any line breaks inside it are kept as given,
	''' with no splitting or normalizing in this class.
	''' </summary>
	Public Property ADDRESS_ADDRESSBLOCK As InArgument(Of System.String)

	''' <summary>
	''' Written as given, with no lookup against ADDRESS_STATEID or ADDRESS_POSTCODE.
	''' </summary>
	Public Property ADDRESS_CITY As InArgument(Of System.String)

	Public Property ADDRESS_STATEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	''' <summary>
	''' Declared as a string rather than a number, so leading zeros survive. No format check is made
	''' here.
	''' </summary>
	Public Property ADDRESS_POSTCODE As InArgument(Of System.String)

	''' <summary>
	''' Binding this flag does not touch ADDRESS_DONOTMAILREASONCODEID, which has its own block near
	''' the middle of AssignValuesToFormData.
	''' </summary>
	Public Property ADDRESS_DONOTMAIL As InArgument(Of System.Nullable(Of System.Boolean))

	Public Property ADDRESS_COUNTYCODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	''' <summary>
	''' Only stored here. This class runs no address validation, whether the flag is True, False or
	''' Nothing.
	''' </summary>
	Public Property ADDRESS_OMITFROMVALIDATION As InArgument(Of System.Nullable(Of System.Boolean))

	''' <summary>
	''' The congressional, state house, state senate and local precinct IDs are independent nullable
	''' Guids. Binding one never fills or clears the others.
	''' </summary>
	Public Property ADDRESS_CONGRESSIONALDISTRICTCODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	Public Property ADDRESS_STATEHOUSEDISTRICTCODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	Public Property ADDRESS_STATESENATEDISTRICTCODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	Public Property ADDRESS_LOCALPRECINCTCODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	Public Property ADDRESS_INFOSOURCECODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	Public Property ADDRESS_REGIONCODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	''' <summary>
	''' Nullable DateTime written as given, including its Kind. No time zone conversion or rounding
	''' happens in this class.
	''' </summary>
	Public Property ADDRESS_LASTVALIDATIONATTEMPTDATE As InArgument(Of System.Nullable(Of Global.System.DateTime))

	''' <summary>
	''' Set only from this argument. Nothing here fills it from ADDRESS_LASTVALIDATIONATTEMPTDATE or
	''' ADDRESS_OMITFROMVALIDATION.
	''' </summary>
	Public Property ADDRESS_VALIDATIONMESSAGE As InArgument(Of System.String)

	''' <summary>
	''' Nullable Int32 written as given. This class attaches no meaning to particular values and
	''' makes no range check.
	''' </summary>
	Public Property ADDRESS_CERTIFICATIONDATA As InArgument(Of System.Nullable(Of Global.System.Int32))

	''' <summary>
	''' The row's email is split into this type ID, the address text and EMAILADDRESS_STARTDATE.
	''' Each has its own block, and the start date block comes much later in the method.
	''' </summary>
	Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	''' <summary>
	''' No format check is made here. Text with no at sign, for example, is written unchanged.
	''' </summary>
	Public Property EMAILADDRESS_EMAILADDRESS As InArgument(Of System.String)

	''' <summary>
	''' Free text. No uniqueness or format check is made in this class.
	''' </summary>
	Public Property CUSTOMIDENTIFIER As InArgument(Of System.String)

	''' <summary>
	''' Nullable Int32 written as given. Binding 3 stores 3, and nothing here renumbers or compares
	''' it with other rows.
	''' </summary>
	Public Property SEQUENCE As InArgument(Of System.Nullable(Of Global.System.Int32))

	''' <summary>
	''' ADDRESS_CART, ADDRESS_DPC and ADDRESS_LOT are plain strings with one block each. None of
	''' them is derived from ADDRESS_POSTCODE here.
	''' </summary>
	Public Property ADDRESS_CART As InArgument(Of System.String)

	Public Property ADDRESS_DPC As InArgument(Of System.String)

	Public Property ADDRESS_LOT As InArgument(Of System.String)

	''' <summary>
	''' ADDRESS_STARTDATE and ADDRESS_ENDDATE are assigned independently. This class never checks
	''' that the start comes before the end.
	''' </summary>
	Public Property ADDRESS_STARTDATE As InArgument(Of Global.Eltelix.DorveTec.MonthDay)

	''' <summary>
	''' If ADDRESS_STARTDATE is bound and this argument is not, the loaded end date stays paired
	''' with the new start date.
	''' </summary>
	Public Property ADDRESS_ENDDATE As InArgument(Of Global.Eltelix.DorveTec.MonthDay)

	''' <summary>
	''' Addressee and salutation each have a type ID and a function ID. All four are separate
	''' blocks, so setting a type without its function keeps the loaded function ID.
	''' </summary>
	Public Property PRIMARYADDRESSEE_NAMEFORMATTYPECODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	Public Property PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID As InArgument(Of System.Nullable(Of Global.System.Guid))

	Public Property PRIMARYSALUTATION_NAMEFORMATTYPECODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	Public Property PRIMARYSALUTATION_NAMEFORMATFUNCTIONID As InArgument(Of System.Nullable(Of Global.System.Guid))

	''' <summary>
	''' ISDECEASED and DECEASEDDATE are separate inputs. Binding only one of them leaves the other
	''' at its loaded value, so the two can disagree after this step.
	''' </summary>
	Public Property ISDECEASED As InArgument(Of System.Nullable(Of System.Boolean))

	''' <summary>
	''' Worked case: ISDECEASED is loaded as False and only this argument is bound. The date is
	''' written and the flag stays False.
	''' </summary>
	Public Property DECEASEDDATE As InArgument(Of Global.Eltelix.DorveTec.FuzzyDate)

	''' <summary>
	''' First of the educational history inputs. Their blocks sit in two separate stretches of
	''' AssignValuesToFormData, and each one is still a single independent assignment.
	''' </summary>
	Public Property EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID As InArgument(Of System.Nullable(Of Global.System.Guid))

	''' <summary>
	''' Nullable flag written as given. This class does not change the flag on any other educational
	''' record when this one is set to True.
	''' </summary>
	Public Property EDUCATIONALHISTORY_ISPRIMARYRECORD As InArgument(Of System.Nullable(Of System.Boolean))

	''' <summary>
	''' Third enum input, again nested in the form data class. It is stored without an
	''' Enum.IsDefined check.
	''' </summary>
	Public Property EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE As InArgument(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm10Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)

	''' <summary>
	''' Class year is a nullable integer with no range check here.
	''' EDUCATIONALHISTORY_PREFERREDCLASSYEAR is a separate field and is not derived from this one.
	''' </summary>
	Public Property EDUCATIONALHISTORY_CLASSOF As InArgument(Of System.Nullable(Of Global.System.Int32))

	''' <summary>
	''' A separate field from EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID. Each is set by its own
	''' block, and neither is derived from the other.
	''' </summary>
	Public Property EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	''' <summary>
	''' FuzzyDate written as given. No ordering against EDUCATIONALHISTORY_DATEGRADUATED or
	''' EDUCATIONALHISTORY_DATELEFT is checked here.
	''' </summary>
	Public Property EDUCATIONALHISTORY_STARTDATE As InArgument(Of Global.Eltelix.DorveTec.FuzzyDate)

	''' <summary>
	''' SPOUSEID and the SPOUSE_ name fields are written independently. Setting one does not clear
	''' or fill the others.
	''' </summary>
	Public Property SPOUSEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	''' <summary>
	''' The reciprocal type on the next input is not inferred from this one. Both must be bound to
	''' change both.
	''' </summary>
	Public Property SPOUSE_RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	Public Property SPOUSE_RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	''' <summary>
	''' Follows the same three outcomes as KEYNAME, applied to the spouse field. Binding the
	''' constituent's KEYNAME never copies a value into this one.
	''' </summary>
	Public Property SPOUSE_KEYNAME As InArgument(Of System.String)

	Public Property SPOUSE_FIRSTNAME As InArgument(Of System.String)

	Public Property SPOUSE_MIDDLENAME As InArgument(Of System.String)

	Public Property SPOUSE_MAIDENNAME As InArgument(Of System.String)

	Public Property SPOUSE_NICKNAME As InArgument(Of System.String)

	Public Property SPOUSE_TITLECODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	Public Property SPOUSE_SUFFIXCODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	''' <summary>
	''' Its enum is nested in the form data class and is a different type from GENDERCODEVALUES.
	''' Under Option Strict On, a value of one cannot be assigned to the other without an explicit
	''' cast.
	''' </summary>
	Public Property SPOUSE_GENDERCODE As InArgument(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm10Data.SPOUSE_GENDERCODEVALUES)

	Public Property SPOUSE_BIRTHDATE As InArgument(Of Global.Eltelix.DorveTec.FuzzyDate)

	Public Property SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	''' <summary>
	''' Not copied from EMAILADDRESS_EMAILADDRESS here, whatever SPOUSE_COPY_EMAILADDRESS holds.
	''' That flag is only stored.
	''' </summary>
	Public Property SPOUSE_EMAILADDRESS_EMAILADDRESS As InArgument(Of System.String)

	''' <summary>
	''' These copy flags are nullable, so they have three states. A bound expression yielding
	''' Nothing writes Nothing, not False.
	''' </summary>
	Public Property SPOUSE_COPY_ADDRESS As InArgument(Of System.Nullable(Of System.Boolean))

	''' <summary>
	''' Only stored. This class copies no phone data. Worked case: loaded True, then an expression
	''' yielding False writes False, while leaving it unbound keeps True.
	''' </summary>
	Public Property SPOUSE_COPY_PHONENUMBER As InArgument(Of System.Nullable(Of System.Boolean))

	Public Property SPOUSE_COPY_EMAILADDRESS As InArgument(Of System.Nullable(Of System.Boolean))

	''' <summary>
	''' The PRIMARYBUSINESS_ inputs are not cleared when this ID changes. Binding a new ID alone
	''' keeps every loaded business detail that is left unbound.
	''' </summary>
	Public Property PRIMARYBUSINESSID As InArgument(Of System.Nullable(Of Global.System.Guid))

	Public Property PRIMARYBUSINESS_RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	Public Property PRIMARYBUSINESS_RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	Public Property PRIMARYBUSINESS_KEYNAME As InArgument(Of System.String)

	''' <summary>
	''' Phone type, number and country are three separate blocks. Only the number is a string, and
	''' it is stored without any formatting.
	''' </summary>
	Public Property PRIMARYBUSINESS_PHONE_PHONETYPECODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	Public Property PRIMARYBUSINESS_PHONE_NUMBER As InArgument(Of System.String)

	Public Property PRIMARYBUSINESS_PHONE_COUNTRYID As InArgument(Of System.Nullable(Of Global.System.Guid))

	Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS As InArgument(Of System.String)

	''' <summary>
	''' The business address inputs mirror the ADDRESS_ ones but write different fields. Nothing
	''' here copies the row's address into them or back.
	''' </summary>
	Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	Public Property PRIMARYBUSINESS_ADDRESS_COUNTRYID As InArgument(Of System.Nullable(Of Global.System.Guid))

	Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK As InArgument(Of System.String)

	Public Property PRIMARYBUSINESS_ADDRESS_CITY As InArgument(Of System.String)

	Public Property PRIMARYBUSINESS_ADDRESS_STATEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	Public Property PRIMARYBUSINESS_ADDRESS_POSTCODE As InArgument(Of System.String)

	Public Property PRIMARYBUSINESS_ADDRESS_CART As InArgument(Of System.String)

	Public Property PRIMARYBUSINESS_ADDRESS_DPC As InArgument(Of System.String)

	Public Property PRIMARYBUSINESS_ADDRESS_LOT As InArgument(Of System.String)

	''' <summary>
	''' Its reason code, PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID, is set by a block near the
	''' middle of the method, not next to this one.
	''' </summary>
	Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAIL As InArgument(Of System.Nullable(Of System.Boolean))

	Public Property PRIMARYBUSINESS_INDUSTRYCODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	''' <summary>
	''' Nullable Int32 with no range check in this class. A bound -5 is written as -5, and a bound 0
	''' as 0.
	''' </summary>
	Public Property PRIMARYBUSINESS_NUMEMPLOYEES As InArgument(Of System.Nullable(Of Global.System.Int32))

	Public Property PRIMARYBUSINESS_NUMSUBSIDIARIES As InArgument(Of System.Nullable(Of Global.System.Int32))

	Public Property PRIMARYBUSINESS_WEBADDRESS As InArgument(Of System.String)

	Public Property PRIMARYBUSINESS_PARENTCORPID As InArgument(Of System.Nullable(Of Global.System.Guid))

	''' <summary>
	''' Written like any other nullable Guid. This class applies no access check based on its value.
	''' </summary>
	Public Property CONSTIT_SECURITY_ATTRIBUTEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	''' <summary>
	''' GROUPTYPEID, GROUPSTARTDATE and GROUPDESCRIPTION are independent. A description can be
	''' written with no group type bound.
	''' </summary>
	Public Property GROUPTYPEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	''' <summary>
	''' A full DateTime, unlike the FuzzyDate and MonthDay inputs. Its time part is kept as given.
	''' </summary>
	Public Property GROUPSTARTDATE As InArgument(Of System.Nullable(Of Global.System.DateTime))

	Public Property GROUPDESCRIPTION As InArgument(Of System.String)

	''' <summary>
	''' Set independently of ADDRESS_DONOTMAIL. A reason can be written while the flag is False or
	''' Nothing, and the flag can change without the reason changing.
	''' </summary>
	Public Property ADDRESS_DONOTMAILREASONCODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	''' <summary>
	''' A separate field from EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID on the next input. Both
	''' can be bound, and then both are written.
	''' </summary>
	Public Property EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID As InArgument(Of System.Nullable(Of Global.System.Guid))

	Public Property EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	Public Property EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	Public Property EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	''' <summary>
	''' Nullable Int32 with no range check here. A bound 0 is written as 0 rather than treated as no
	''' year.
	''' </summary>
	Public Property EDUCATIONALHISTORY_PREFERREDCLASSYEAR As InArgument(Of System.Nullable(Of Global.System.Int32))

	Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	''' <summary>
	''' Paired by name with EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID but assigned alone, so either
	''' can change without the other.
	''' </summary>
	Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE As InArgument(Of Global.Eltelix.DorveTec.FuzzyDate)

	''' <summary>
	''' Free text. No truncation or trimming happens in this class.
	''' </summary>
	Public Property EDUCATIONALHISTORY_COMMENT As InArgument(Of System.String)

	Public Property EDUCATIONALHISTORY_DATEGRADUATED As InArgument(Of Global.Eltelix.DorveTec.FuzzyDate)

	''' <summary>
	''' A separate field from EDUCATIONALHISTORY_DATEGRADUATED. Both can be bound, and nothing here
	''' requires that only one of them be set.
	''' </summary>
	Public Property EDUCATIONALHISTORY_DATELEFT As InArgument(Of Global.Eltelix.DorveTec.FuzzyDate)

	Public Property EDUCATIONALHISTORY_LEVELCODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	Public Property EDUCATIONALHISTORY_REASONCODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	''' <summary>
	''' Not the same field as ISPRIMARYORGANIZATION on a later input. Each has its own block.
	''' </summary>
	Public Property PRIMARYBUSINESS_ISPRIMARYORGANIZATION As InArgument(Of System.Nullable(Of System.Boolean))

	Public Property ISPRIMARYORGANIZATION As InArgument(Of System.Nullable(Of System.Boolean))

	Public Property CONSTITUENT_SITEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	''' <summary>
	''' A nullable DateTime, whereas ADDRESS_STARTDATE is a MonthDay. The two address start fields
	''' differ in type and have separate blocks.
	''' </summary>
	Public Property ADDRESS_HISTORICALSTARTDATE As InArgument(Of System.Nullable(Of Global.System.DateTime))

	''' <summary>
	''' Only stored. This class copies no contact data, whatever the value.
	''' </summary>
	Public Property PRIMARYMEMBER_COPYCONTACTINFO As InArgument(Of System.Nullable(Of System.Boolean))

	''' <summary>
	''' The job inputs (title, category, career level, division, department and schedule) are
	''' assigned in two separate stretches of the method. Each is still a single independent
	''' assignment.
	''' </summary>
	Public Property PRIMARYBUSINESS_JOBTITLE As InArgument(Of System.String)

	Public Property PRIMARYBUSINESS_JOBCATEGORYCODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	Public Property PRIMARYBUSINESS_CAREERLEVELCODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	Public Property PRIMARYBUSINESS_ADDRESS_INFOSOURCECODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	''' <summary>
	''' The second title and suffix IDs are separate fields from TITLECODEID and SUFFIXCODEID. Each
	''' pair is assigned on its own.
	''' </summary>
	Public Property TITLE2CODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	Public Property SUFFIX2CODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	''' <summary>
	''' Spouse counterpart of TITLE2CODEID. Binding TITLE2CODEID does not change it.
	''' </summary>
	Public Property SPOUSE_TITLE2CODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	Public Property SPOUSE_SUFFIX2CODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	Public Property PRIMARYBUSINESS_JOBDIVISION As InArgument(Of System.String)

	Public Property PRIMARYBUSINESS_JOBDEPARTMENT As InArgument(Of System.String)

	Public Property PRIMARYBUSINESS_JOBSCHEDULECODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	''' <summary>
	''' The SIMPLELIST variants are distinct fields from SPOUSE_RELATIONSHIPTYPECODEID and its
	''' siblings. Binding both writes both, and nothing here reconciles them.
	''' </summary>
	Public Property SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST As InArgument(Of System.Nullable(Of Global.System.Guid))

	Public Property SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST As InArgument(Of System.Nullable(Of Global.System.Guid))

	Public Property PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST As InArgument(Of System.Nullable(Of Global.System.Guid))

	Public Property PRIMARYBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST As InArgument(Of System.Nullable(Of Global.System.Guid))

	''' <summary>
	''' This input and the next three code IDs are plain nullable Guids, each with one block near
	''' the end of the method.
	''' </summary>
	Public Property ETHNICITYCODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	Public Property RELIGIONCODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	Public Property TARGETCODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	Public Property INCOMECODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	''' <summary>
	''' Free text, written as given and not linked to BIRTHDATE.
	''' </summary>
	Public Property BIRTHPLACE As InArgument(Of System.String)

	''' <summary>
	''' The EXISTS flag and the match factor are assigned independently. A factor can be written
	''' while the flag stays False or unset.
	''' </summary>
	Public Property PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of System.Boolean))

	''' <summary>
	''' Unlike most numeric inputs, the match factors are plain Decimal, not nullable. A bound
	''' expression can never clear the field. The only way to keep the loaded value is to leave the
	''' argument unbound.
	''' </summary>
	Public Property PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Global.System.Decimal)

	''' <summary>
	''' Reciprocal counterpart of the primary EXISTS flag. Each flag and its match factor are
	''' assigned by separate blocks.
	''' </summary>
	Public Property PRIMARYBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of System.Boolean))

	''' <summary>
	''' Decimal with no range check in this class. A bound 150 is written as 150, and a bound -1 as
	''' -1.
	''' </summary>
	Public Property PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Global.System.Decimal)

	Public Property PRIMARYBUSINESS_PRIMARYRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	Public Property PRIMARYBUSINESS_RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	''' <summary>
	''' Belongs with EMAILADDRESS_EMAILADDRESS but is declared and assigned far from it. Changing
	''' only the address keeps the loaded start date.
	''' </summary>
	Public Property EMAILADDRESS_STARTDATE As InArgument(Of System.Nullable(Of Global.System.DateTime))

	Public Property SPOUSE_EMAILADDRESS_STARTDATE As InArgument(Of System.Nullable(Of Global.System.DateTime))

	Public Property PRIMARYBUSINESS_EMAILADDRESS_STARTDATE As InArgument(Of System.Nullable(Of Global.System.DateTime))

	''' <summary>
	''' The spouse soft credit inputs follow the same pattern as the PRIMARYBUSINESS_ ones: nullable
	''' EXISTS flags and non-nullable Decimal factors.
	''' </summary>
	Public Property SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of System.Boolean))

	Public Property SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Global.System.Decimal)

	Public Property SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of System.Nullable(Of System.Boolean))

	Public Property SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Global.System.Decimal)

	Public Property SPOUSE_PRIMARYRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	''' <summary>
	''' Last declared input. Its block is also the last one in AssignValuesToFormData.
	''' </summary>
	Public Property SPOUSE_RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	
	''' <summary>
	''' Copies each bound argument onto the loaded form data. Every block reads one argument and
	''' writes one field, so block order has no effect. A new InArgument property needs its own
	''' block here, or its value is silently ignored. Under Option Strict On, each argument type
	''' must be the same as, or widen to, its field's type.
	''' </summary>
	Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm10Data)
		' An argument with no Expression was not supplied in the workflow. Skipping it keeps the
		' value loaded from the row instead of overwriting it with a default. This is what makes
		' the edit partial.
		If Me.ISORGANIZATION.Expression IsNot Nothing Then
			' Get evaluates the bound expression in this activity's context at this moment. If
			' that expression throws, the exception leaves the method and any fields assigned
			' before it stay changed.
			fd.ISORGANIZATION = Me.ISORGANIZATION.Get(context)
		End If
		' The test is on the Expression, not on the value. A bound expression yielding Nothing
		' still passes and writes Nothing.
		If Me.KEYNAME.Expression IsNot Nothing Then
			fd.KEYNAME = Me.KEYNAME.Get(context)
		End If
		If Me.FIRSTNAME.Expression IsNot Nothing Then
			fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
		End If
		If Me.MIDDLENAME.Expression IsNot Nothing Then
			fd.MIDDLENAME = Me.MIDDLENAME.Get(context)
		End If
		If Me.MAIDENNAME.Expression IsNot Nothing Then
			fd.MAIDENNAME = Me.MAIDENNAME.Get(context)
		End If
		If Me.NICKNAME.Expression IsNot Nothing Then
			fd.NICKNAME = Me.NICKNAME.Get(context)
		End If
		' For nullable Guid inputs, Get returns a Nullable(Of Guid). A result with no value is
		' assigned as an empty Nullable rather than skipped.
		If Me.TITLECODEID.Expression IsNot Nothing Then
			fd.TITLECODEID = Me.TITLECODEID.Get(context)
		End If
		If Me.SUFFIXCODEID.Expression IsNot Nothing Then
			fd.SUFFIXCODEID = Me.SUFFIXCODEID.Get(context)
		End If
		' Whatever FuzzyDate value Get returns is assigned directly, with no conversion or
		' comparison.
		If Me.BIRTHDATE.Expression IsNot Nothing Then
			fd.BIRTHDATE = Me.BIRTHDATE.Get(context)
		End If
		If Me.GENDERCODE.Expression IsNot Nothing Then
			fd.GENDERCODE = Me.GENDERCODE.Get(context)
		End If
		If Me.WEBADDRESS.Expression IsNot Nothing Then
			fd.WEBADDRESS = Me.WEBADDRESS.Get(context)
		End If
		If Me.INDUSTRYCODEID.Expression IsNot Nothing Then
			fd.INDUSTRYCODEID = Me.INDUSTRYCODEID.Get(context)
		End If
		If Me.PARENTCORPID.Expression IsNot Nothing Then
			fd.PARENTCORPID = Me.PARENTCORPID.Get(context)
		End If
		' Worked case: a bound expression giving 250 writes 250. If the argument is unbound and
		' the loaded value is 40, the field keeps 40.
		If Me.NUMEMPLOYEES.Expression IsNot Nothing Then
			fd.NUMEMPLOYEES = Me.NUMEMPLOYEES.Get(context)
		End If
		If Me.NUMSUBSIDIARIES.Expression IsNot Nothing Then
			fd.NUMSUBSIDIARIES = Me.NUMSUBSIDIARIES.Get(context)
		End If
		' Address blocks start here. Each address field is tested on its own, so there is no
		' all-or-nothing rule for the address.
		If Me.ADDRESS_ADDRESSTYPECODEID.Expression IsNot Nothing Then
			fd.ADDRESS_ADDRESSTYPECODEID = Me.ADDRESS_ADDRESSTYPECODEID.Get(context)
		End If
		If Me.ADDRESS_COUNTRYID.Expression IsNot Nothing Then
			fd.ADDRESS_COUNTRYID = Me.ADDRESS_COUNTRYID.Get(context)
		End If
		If Me.ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing Then
			fd.ADDRESS_ADDRESSBLOCK = Me.ADDRESS_ADDRESSBLOCK.Get(context)
		End If
		If Me.ADDRESS_CITY.Expression IsNot Nothing Then
			fd.ADDRESS_CITY = Me.ADDRESS_CITY.Get(context)
		End If
		If Me.ADDRESS_STATEID.Expression IsNot Nothing Then
			fd.ADDRESS_STATEID = Me.ADDRESS_STATEID.Get(context)
		End If
		If Me.ADDRESS_POSTCODE.Expression IsNot Nothing Then
			fd.ADDRESS_POSTCODE = Me.ADDRESS_POSTCODE.Get(context)
		End If
		If Me.ADDRESS_DONOTMAIL.Expression IsNot Nothing Then
			fd.ADDRESS_DONOTMAIL = Me.ADDRESS_DONOTMAIL.Get(context)
		End If
		If Me.ADDRESS_COUNTYCODEID.Expression IsNot Nothing Then
			fd.ADDRESS_COUNTYCODEID = Me.ADDRESS_COUNTYCODEID.Get(context)
		End If
		If Me.ADDRESS_OMITFROMVALIDATION.Expression IsNot Nothing Then
			fd.ADDRESS_OMITFROMVALIDATION = Me.ADDRESS_OMITFROMVALIDATION.Get(context)
		End If
		If Me.ADDRESS_CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then
			fd.ADDRESS_CONGRESSIONALDISTRICTCODEID = Me.ADDRESS_CONGRESSIONALDISTRICTCODEID.Get(context)
		End If
		If Me.ADDRESS_STATEHOUSEDISTRICTCODEID.Expression IsNot Nothing Then
			fd.ADDRESS_STATEHOUSEDISTRICTCODEID = Me.ADDRESS_STATEHOUSEDISTRICTCODEID.Get(context)
		End If
		If Me.ADDRESS_STATESENATEDISTRICTCODEID.Expression IsNot Nothing Then
			fd.ADDRESS_STATESENATEDISTRICTCODEID = Me.ADDRESS_STATESENATEDISTRICTCODEID.Get(context)
		End If
		If Me.ADDRESS_LOCALPRECINCTCODEID.Expression IsNot Nothing Then
			fd.ADDRESS_LOCALPRECINCTCODEID = Me.ADDRESS_LOCALPRECINCTCODEID.Get(context)
		End If
		If Me.ADDRESS_INFOSOURCECODEID.Expression IsNot Nothing Then
			fd.ADDRESS_INFOSOURCECODEID = Me.ADDRESS_INFOSOURCECODEID.Get(context)
		End If
		If Me.ADDRESS_REGIONCODEID.Expression IsNot Nothing Then
			fd.ADDRESS_REGIONCODEID = Me.ADDRESS_REGIONCODEID.Get(context)
		End If
		If Me.ADDRESS_LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then
			fd.ADDRESS_LASTVALIDATIONATTEMPTDATE = Me.ADDRESS_LASTVALIDATIONATTEMPTDATE.Get(context)
		End If
		If Me.ADDRESS_VALIDATIONMESSAGE.Expression IsNot Nothing Then
			fd.ADDRESS_VALIDATIONMESSAGE = Me.ADDRESS_VALIDATIONMESSAGE.Get(context)
		End If
		If Me.ADDRESS_CERTIFICATIONDATA.Expression IsNot Nothing Then
			fd.ADDRESS_CERTIFICATIONDATA = Me.ADDRESS_CERTIFICATIONDATA.Get(context)
		End If
		If Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then
			fd.EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
		End If
		If Me.EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then
			fd.EMAILADDRESS_EMAILADDRESS = Me.EMAILADDRESS_EMAILADDRESS.Get(context)
		End If
		If Me.CUSTOMIDENTIFIER.Expression IsNot Nothing Then
			fd.CUSTOMIDENTIFIER = Me.CUSTOMIDENTIFIER.Get(context)
		End If
		If Me.SEQUENCE.Expression IsNot Nothing Then
			fd.SEQUENCE = Me.SEQUENCE.Get(context)
		End If
		If Me.ADDRESS_CART.Expression IsNot Nothing Then
			fd.ADDRESS_CART = Me.ADDRESS_CART.Get(context)
		End If
		If Me.ADDRESS_DPC.Expression IsNot Nothing Then
			fd.ADDRESS_DPC = Me.ADDRESS_DPC.Get(context)
		End If
		If Me.ADDRESS_LOT.Expression IsNot Nothing Then
			fd.ADDRESS_LOT = Me.ADDRESS_LOT.Get(context)
		End If
		' Start and end are written by adjacent blocks, but each has its own test, so either can
		' change alone.
		If Me.ADDRESS_STARTDATE.Expression IsNot Nothing Then
			fd.ADDRESS_STARTDATE = Me.ADDRESS_STARTDATE.Get(context)
		End If
		If Me.ADDRESS_ENDDATE.Expression IsNot Nothing Then
			fd.ADDRESS_ENDDATE = Me.ADDRESS_ENDDATE.Get(context)
		End If
		If Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Expression IsNot Nothing Then
			fd.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Get(context)
		End If
		If Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Expression IsNot Nothing Then
			fd.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Get(context)
		End If
		If Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Expression IsNot Nothing Then
			fd.PRIMARYSALUTATION_NAMEFORMATTYPECODEID = Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Get(context)
		End If
		If Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Expression IsNot Nothing Then
			fd.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Get(context)
		End If
		If Me.ISDECEASED.Expression IsNot Nothing Then
			fd.ISDECEASED = Me.ISDECEASED.Get(context)
		End If
		If Me.DECEASEDDATE.Expression IsNot Nothing Then
			fd.DECEASEDDATE = Me.DECEASEDDATE.Get(context)
		End If
		If Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Expression IsNot Nothing Then
			fd.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Get(context)
		End If
		If Me.EDUCATIONALHISTORY_ISPRIMARYRECORD.Expression IsNot Nothing Then
			fd.EDUCATIONALHISTORY_ISPRIMARYRECORD = Me.EDUCATIONALHISTORY_ISPRIMARYRECORD.Get(context)
		End If
		If Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Expression IsNot Nothing Then
			fd.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Get(context)
		End If
		If Me.EDUCATIONALHISTORY_CLASSOF.Expression IsNot Nothing Then
			fd.EDUCATIONALHISTORY_CLASSOF = Me.EDUCATIONALHISTORY_CLASSOF.Get(context)
		End If
		If Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Expression IsNot Nothing Then
			fd.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Get(context)
		End If
		If Me.EDUCATIONALHISTORY_STARTDATE.Expression IsNot Nothing Then
			fd.EDUCATIONALHISTORY_STARTDATE = Me.EDUCATIONALHISTORY_STARTDATE.Get(context)
		End If
		If Me.SPOUSEID.Expression IsNot Nothing Then
			fd.SPOUSEID = Me.SPOUSEID.Get(context)
		End If
		If Me.SPOUSE_RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then
			fd.SPOUSE_RELATIONSHIPTYPECODEID = Me.SPOUSE_RELATIONSHIPTYPECODEID.Get(context)
		End If
		If Me.SPOUSE_RECIPROCALTYPECODEID.Expression IsNot Nothing Then
			fd.SPOUSE_RECIPROCALTYPECODEID = Me.SPOUSE_RECIPROCALTYPECODEID.Get(context)
		End If
		If Me.SPOUSE_KEYNAME.Expression IsNot Nothing Then
			fd.SPOUSE_KEYNAME = Me.SPOUSE_KEYNAME.Get(context)
		End If
		If Me.SPOUSE_FIRSTNAME.Expression IsNot Nothing Then
			fd.SPOUSE_FIRSTNAME = Me.SPOUSE_FIRSTNAME.Get(context)
		End If
		If Me.SPOUSE_MIDDLENAME.Expression IsNot Nothing Then
			fd.SPOUSE_MIDDLENAME = Me.SPOUSE_MIDDLENAME.Get(context)
		End If
		If Me.SPOUSE_MAIDENNAME.Expression IsNot Nothing Then
			fd.SPOUSE_MAIDENNAME = Me.SPOUSE_MAIDENNAME.Get(context)
		End If
		If Me.SPOUSE_NICKNAME.Expression IsNot Nothing Then
			fd.SPOUSE_NICKNAME = Me.SPOUSE_NICKNAME.Get(context)
		End If
		If Me.SPOUSE_TITLECODEID.Expression IsNot Nothing Then
			fd.SPOUSE_TITLECODEID = Me.SPOUSE_TITLECODEID.Get(context)
		End If
		If Me.SPOUSE_SUFFIXCODEID.Expression IsNot Nothing Then
			fd.SPOUSE_SUFFIXCODEID = Me.SPOUSE_SUFFIXCODEID.Get(context)
		End If
		If Me.SPOUSE_GENDERCODE.Expression IsNot Nothing Then
			fd.SPOUSE_GENDERCODE = Me.SPOUSE_GENDERCODE.Get(context)
		End If
		If Me.SPOUSE_BIRTHDATE.Expression IsNot Nothing Then
			fd.SPOUSE_BIRTHDATE = Me.SPOUSE_BIRTHDATE.Get(context)
		End If
		If Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then
			fd.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
		End If
		If Me.SPOUSE_EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then
			fd.SPOUSE_EMAILADDRESS_EMAILADDRESS = Me.SPOUSE_EMAILADDRESS_EMAILADDRESS.Get(context)
		End If
		If Me.SPOUSE_COPY_ADDRESS.Expression IsNot Nothing Then
			fd.SPOUSE_COPY_ADDRESS = Me.SPOUSE_COPY_ADDRESS.Get(context)
		End If
		If Me.SPOUSE_COPY_PHONENUMBER.Expression IsNot Nothing Then
			fd.SPOUSE_COPY_PHONENUMBER = Me.SPOUSE_COPY_PHONENUMBER.Get(context)
		End If
		If Me.SPOUSE_COPY_EMAILADDRESS.Expression IsNot Nothing Then
			fd.SPOUSE_COPY_EMAILADDRESS = Me.SPOUSE_COPY_EMAILADDRESS.Get(context)
		End If
		' A new business ID written here does not reset the business details handled by the blocks
		' below when those arguments are unbound.
		If Me.PRIMARYBUSINESSID.Expression IsNot Nothing Then
			fd.PRIMARYBUSINESSID = Me.PRIMARYBUSINESSID.Get(context)
		End If
		If Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then
			fd.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID.Get(context)
		End If
		If Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID.Expression IsNot Nothing Then
			fd.PRIMARYBUSINESS_RECIPROCALTYPECODEID = Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID.Get(context)
		End If
		If Me.PRIMARYBUSINESS_KEYNAME.Expression IsNot Nothing Then
			fd.PRIMARYBUSINESS_KEYNAME = Me.PRIMARYBUSINESS_KEYNAME.Get(context)
		End If
		If Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Expression IsNot Nothing Then
			fd.PRIMARYBUSINESS_PHONE_PHONETYPECODEID = Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Get(context)
		End If
		If Me.PRIMARYBUSINESS_PHONE_NUMBER.Expression IsNot Nothing Then
			fd.PRIMARYBUSINESS_PHONE_NUMBER = Me.PRIMARYBUSINESS_PHONE_NUMBER.Get(context)
		End If
		If Me.PRIMARYBUSINESS_PHONE_COUNTRYID.Expression IsNot Nothing Then
			fd.PRIMARYBUSINESS_PHONE_COUNTRYID = Me.PRIMARYBUSINESS_PHONE_COUNTRYID.Get(context)
		End If
		If Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then
			fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
		End If
		If Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then
			fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Get(context)
		End If
		If Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID.Expression IsNot Nothing Then
			fd.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID.Get(context)
		End If
		If Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID.Expression IsNot Nothing Then
			fd.PRIMARYBUSINESS_ADDRESS_COUNTRYID = Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID.Get(context)
		End If
		If Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing Then
			fd.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK.Get(context)
		End If
		If Me.PRIMARYBUSINESS_ADDRESS_CITY.Expression IsNot Nothing Then
			fd.PRIMARYBUSINESS_ADDRESS_CITY = Me.PRIMARYBUSINESS_ADDRESS_CITY.Get(context)
		End If
		If Me.PRIMARYBUSINESS_ADDRESS_STATEID.Expression IsNot Nothing Then
			fd.PRIMARYBUSINESS_ADDRESS_STATEID = Me.PRIMARYBUSINESS_ADDRESS_STATEID.Get(context)
		End If
		If Me.PRIMARYBUSINESS_ADDRESS_POSTCODE.Expression IsNot Nothing Then
			fd.PRIMARYBUSINESS_ADDRESS_POSTCODE = Me.PRIMARYBUSINESS_ADDRESS_POSTCODE.Get(context)
		End If
		If Me.PRIMARYBUSINESS_ADDRESS_CART.Expression IsNot Nothing Then
			fd.PRIMARYBUSINESS_ADDRESS_CART = Me.PRIMARYBUSINESS_ADDRESS_CART.Get(context)
		End If
		If Me.PRIMARYBUSINESS_ADDRESS_DPC.Expression IsNot Nothing Then
			fd.PRIMARYBUSINESS_ADDRESS_DPC = Me.PRIMARYBUSINESS_ADDRESS_DPC.Get(context)
		End If
		If Me.PRIMARYBUSINESS_ADDRESS_LOT.Expression IsNot Nothing Then
			fd.PRIMARYBUSINESS_ADDRESS_LOT = Me.PRIMARYBUSINESS_ADDRESS_LOT.Get(context)
		End If
		If Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Expression IsNot Nothing Then
			fd.PRIMARYBUSINESS_ADDRESS_DONOTMAIL = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Get(context)
		End If
		If Me.PRIMARYBUSINESS_INDUSTRYCODEID.Expression IsNot Nothing Then
			fd.PRIMARYBUSINESS_INDUSTRYCODEID = Me.PRIMARYBUSINESS_INDUSTRYCODEID.Get(context)
		End If
		If Me.PRIMARYBUSINESS_NUMEMPLOYEES.Expression IsNot Nothing Then
			fd.PRIMARYBUSINESS_NUMEMPLOYEES = Me.PRIMARYBUSINESS_NUMEMPLOYEES.Get(context)
		End If
		If Me.PRIMARYBUSINESS_NUMSUBSIDIARIES.Expression IsNot Nothing Then
			fd.PRIMARYBUSINESS_NUMSUBSIDIARIES = Me.PRIMARYBUSINESS_NUMSUBSIDIARIES.Get(context)
		End If
		If Me.PRIMARYBUSINESS_WEBADDRESS.Expression IsNot Nothing Then
			fd.PRIMARYBUSINESS_WEBADDRESS = Me.PRIMARYBUSINESS_WEBADDRESS.Get(context)
		End If
		If Me.PRIMARYBUSINESS_PARENTCORPID.Expression IsNot Nothing Then
			fd.PRIMARYBUSINESS_PARENTCORPID = Me.PRIMARYBUSINESS_PARENTCORPID.Get(context)
		End If
		If Me.CONSTIT_SECURITY_ATTRIBUTEID.Expression IsNot Nothing Then
			fd.CONSTIT_SECURITY_ATTRIBUTEID = Me.CONSTIT_SECURITY_ATTRIBUTEID.Get(context)
		End If
		If Me.GROUPTYPEID.Expression IsNot Nothing Then
			fd.GROUPTYPEID = Me.GROUPTYPEID.Get(context)
		End If
		If Me.GROUPSTARTDATE.Expression IsNot Nothing Then
			fd.GROUPSTARTDATE = Me.GROUPSTARTDATE.Get(context)
		End If
		If Me.GROUPDESCRIPTION.Expression IsNot Nothing Then
			fd.GROUPDESCRIPTION = Me.GROUPDESCRIPTION.Get(context)
		End If
		If Me.ADDRESS_DONOTMAILREASONCODEID.Expression IsNot Nothing Then
			fd.ADDRESS_DONOTMAILREASONCODEID = Me.ADDRESS_DONOTMAILREASONCODEID.Get(context)
		End If
		If Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID.Expression IsNot Nothing Then
			fd.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID.Get(context)
		End If
		If Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID.Expression IsNot Nothing Then
			fd.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID = Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID.Get(context)
		End If
		If Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID.Expression IsNot Nothing Then
			fd.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID = Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID.Get(context)
		End If
		If Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID.Expression IsNot Nothing Then
			fd.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID = Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID.Get(context)
		End If
		If Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID.Expression IsNot Nothing Then
			fd.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID = Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID.Get(context)
		End If
		If Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR.Expression IsNot Nothing Then
			fd.EDUCATIONALHISTORY_PREFERREDCLASSYEAR = Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR.Get(context)
		End If
		If Me.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID.Expression IsNot Nothing Then
			fd.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID = Me.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID.Get(context)
		End If
		If Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.Expression IsNot Nothing Then
			fd.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.Get(context)
		End If
		If Me.EDUCATIONALHISTORY_COMMENT.Expression IsNot Nothing Then
			fd.EDUCATIONALHISTORY_COMMENT = Me.EDUCATIONALHISTORY_COMMENT.Get(context)
		End If
		If Me.EDUCATIONALHISTORY_DATEGRADUATED.Expression IsNot Nothing Then
			fd.EDUCATIONALHISTORY_DATEGRADUATED = Me.EDUCATIONALHISTORY_DATEGRADUATED.Get(context)
		End If
		If Me.EDUCATIONALHISTORY_DATELEFT.Expression IsNot Nothing Then
			fd.EDUCATIONALHISTORY_DATELEFT = Me.EDUCATIONALHISTORY_DATELEFT.Get(context)
		End If
		If Me.EDUCATIONALHISTORY_LEVELCODEID.Expression IsNot Nothing Then
			fd.EDUCATIONALHISTORY_LEVELCODEID = Me.EDUCATIONALHISTORY_LEVELCODEID.Get(context)
		End If
		If Me.EDUCATIONALHISTORY_REASONCODEID.Expression IsNot Nothing Then
			fd.EDUCATIONALHISTORY_REASONCODEID = Me.EDUCATIONALHISTORY_REASONCODEID.Get(context)
		End If
		If Me.PRIMARYBUSINESS_ISPRIMARYORGANIZATION.Expression IsNot Nothing Then
			fd.PRIMARYBUSINESS_ISPRIMARYORGANIZATION = Me.PRIMARYBUSINESS_ISPRIMARYORGANIZATION.Get(context)
		End If
		If Me.ISPRIMARYORGANIZATION.Expression IsNot Nothing Then
			fd.ISPRIMARYORGANIZATION = Me.ISPRIMARYORGANIZATION.Get(context)
		End If
		If Me.CONSTITUENT_SITEID.Expression IsNot Nothing Then
			fd.CONSTITUENT_SITEID = Me.CONSTITUENT_SITEID.Get(context)
		End If
		If Me.ADDRESS_HISTORICALSTARTDATE.Expression IsNot Nothing Then
			fd.ADDRESS_HISTORICALSTARTDATE = Me.ADDRESS_HISTORICALSTARTDATE.Get(context)
		End If
		If Me.PRIMARYMEMBER_COPYCONTACTINFO.Expression IsNot Nothing Then
			fd.PRIMARYMEMBER_COPYCONTACTINFO = Me.PRIMARYMEMBER_COPYCONTACTINFO.Get(context)
		End If
		If Me.PRIMARYBUSINESS_JOBTITLE.Expression IsNot Nothing Then
			fd.PRIMARYBUSINESS_JOBTITLE = Me.PRIMARYBUSINESS_JOBTITLE.Get(context)
		End If
		If Me.PRIMARYBUSINESS_JOBCATEGORYCODEID.Expression IsNot Nothing Then
			fd.PRIMARYBUSINESS_JOBCATEGORYCODEID = Me.PRIMARYBUSINESS_JOBCATEGORYCODEID.Get(context)
		End If
		If Me.PRIMARYBUSINESS_CAREERLEVELCODEID.Expression IsNot Nothing Then
			fd.PRIMARYBUSINESS_CAREERLEVELCODEID = Me.PRIMARYBUSINESS_CAREERLEVELCODEID.Get(context)
		End If
		If Me.PRIMARYBUSINESS_ADDRESS_INFOSOURCECODEID.Expression IsNot Nothing Then
			fd.PRIMARYBUSINESS_ADDRESS_INFOSOURCECODEID = Me.PRIMARYBUSINESS_ADDRESS_INFOSOURCECODEID.Get(context)
		End If
		If Me.TITLE2CODEID.Expression IsNot Nothing Then
			fd.TITLE2CODEID = Me.TITLE2CODEID.Get(context)
		End If
		If Me.SUFFIX2CODEID.Expression IsNot Nothing Then
			fd.SUFFIX2CODEID = Me.SUFFIX2CODEID.Get(context)
		End If
		If Me.SPOUSE_TITLE2CODEID.Expression IsNot Nothing Then
			fd.SPOUSE_TITLE2CODEID = Me.SPOUSE_TITLE2CODEID.Get(context)
		End If
		If Me.SPOUSE_SUFFIX2CODEID.Expression IsNot Nothing Then
			fd.SPOUSE_SUFFIX2CODEID = Me.SPOUSE_SUFFIX2CODEID.Get(context)
		End If
		If Me.PRIMARYBUSINESS_JOBDIVISION.Expression IsNot Nothing Then
			fd.PRIMARYBUSINESS_JOBDIVISION = Me.PRIMARYBUSINESS_JOBDIVISION.Get(context)
		End If
		If Me.PRIMARYBUSINESS_JOBDEPARTMENT.Expression IsNot Nothing Then
			fd.PRIMARYBUSINESS_JOBDEPARTMENT = Me.PRIMARYBUSINESS_JOBDEPARTMENT.Get(context)
		End If
		If Me.PRIMARYBUSINESS_JOBSCHEDULECODEID.Expression IsNot Nothing Then
			fd.PRIMARYBUSINESS_JOBSCHEDULECODEID = Me.PRIMARYBUSINESS_JOBSCHEDULECODEID.Get(context)
		End If
		' The SIMPLELIST blocks run after the other relationship blocks, but each writes its own
		' field, so neither overwrites the other.
		If Me.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST.Expression IsNot Nothing Then
			fd.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST = Me.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST.Get(context)
		End If
		If Me.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST.Expression IsNot Nothing Then
			fd.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST = Me.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST.Get(context)
		End If
		If Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST.Expression IsNot Nothing Then
			fd.PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST = Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST.Get(context)
		End If
		If Me.PRIMARYBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST.Expression IsNot Nothing Then
			fd.PRIMARYBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST = Me.PRIMARYBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST.Get(context)
		End If
		If Me.ETHNICITYCODEID.Expression IsNot Nothing Then
			fd.ETHNICITYCODEID = Me.ETHNICITYCODEID.Get(context)
		End If
		If Me.RELIGIONCODEID.Expression IsNot Nothing Then
			fd.RELIGIONCODEID = Me.RELIGIONCODEID.Get(context)
		End If
		If Me.TARGETCODEID.Expression IsNot Nothing Then
			fd.TARGETCODEID = Me.TARGETCODEID.Get(context)
		End If
		If Me.INCOMECODEID.Expression IsNot Nothing Then
			fd.INCOMECODEID = Me.INCOMECODEID.Get(context)
		End If
		If Me.BIRTHPLACE.Expression IsNot Nothing Then
			fd.BIRTHPLACE = Me.BIRTHPLACE.Get(context)
		End If
		If Me.PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
			fd.PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Me.PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
		End If
		' A bound expression that evaluates to zero writes 0. Because the argument is not
		' nullable, zero cannot mean "no value" here.
		If Me.PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
			' Decimal is a value type, so Get can never deliver Nothing here. In Visual Basic, a
			' Nothing literal in a Decimal expression becomes 0 before it arrives.
			fd.PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR = Me.PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
		End If
		If Me.PRIMARYBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
			fd.PRIMARYBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = Me.PRIMARYBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
		End If
		If Me.PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
			fd.PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR = Me.PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
		End If
		If Me.PRIMARYBUSINESS_PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
			fd.PRIMARYBUSINESS_PRIMARYRECOGNITIONTYPECODEID = Me.PRIMARYBUSINESS_PRIMARYRECOGNITIONTYPECODEID.Get(context)
		End If
		If Me.PRIMARYBUSINESS_RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
			fd.PRIMARYBUSINESS_RECIPROCALRECOGNITIONTYPECODEID = Me.PRIMARYBUSINESS_RECIPROCALRECOGNITIONTYPECODEID.Get(context)
		End If
		' The email start dates for the row, spouse and business are set in three adjacent blocks,
		' each one alone.
		If Me.EMAILADDRESS_STARTDATE.Expression IsNot Nothing Then
			fd.EMAILADDRESS_STARTDATE = Me.EMAILADDRESS_STARTDATE.Get(context)
		End If
		If Me.SPOUSE_EMAILADDRESS_STARTDATE.Expression IsNot Nothing Then
			fd.SPOUSE_EMAILADDRESS_STARTDATE = Me.SPOUSE_EMAILADDRESS_STARTDATE.Get(context)
		End If
		If Me.PRIMARYBUSINESS_EMAILADDRESS_STARTDATE.Expression IsNot Nothing Then
			fd.PRIMARYBUSINESS_EMAILADDRESS_STARTDATE = Me.PRIMARYBUSINESS_EMAILADDRESS_STARTDATE.Get(context)
		End If
		If Me.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
			fd.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Me.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
		End If
		If Me.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
			' Same as the business match factors: zero is written as 0, and only an unbound
			' argument keeps the loaded value.
			fd.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR = Me.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
		End If
		If Me.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
			fd.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = Me.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
		End If
		If Me.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
			fd.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR = Me.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
		End If
		If Me.SPOUSE_PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
			fd.SPOUSE_PRIMARYRECOGNITIONTYPECODEID = Me.SPOUSE_PRIMARYRECOGNITIONTYPECODEID.Get(context)
		End If
		' Last block. The method saves nothing itself; it only changes the object passed in as fd.
		If Me.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
			fd.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID = Me.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID.Get(context)
		End If

	End Sub

	''' <summary>
	''' Supplies the row's current data, which AssignValuesToFormData then overwrites field by
	''' field. recordId is passed through unchanged. Any exception from LoadData is not caught here,
	''' so a missing or unreadable row fails the activity.
	''' </summary>
	Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm10Data
		' The full namespace is required. Inside this class, the bare name
		' ConstituentBatchRowEditForm10 would resolve to this activity rather than to the web API
		' client form that defines LoadData.
		Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm10.LoadData(provider, recordId)
	End Function


	
	''' <summary>
	''' Read-only and computed in the getter with no backing field. Changing the name means editing
	''' the returned literal.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecName As String
		Get
			' Fixed text. It carries the same "10" suffix as the class and form data type.
			Return "Constituent Batch Row Edit Form 10"
		End Get
	End Property


	
	''' <summary>
	''' Overrides a base member. Nothing in this class reads it.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecDescription As String
		Get
			' Fixed text. It is returned as is and not built from the record.
			Return "Edit Dataform for Constituent batch records."
		End Get
	End Property


	
	''' <summary>
	''' Differs from CatalogSpecName by naming the record type rather than the form. Nothing in this
	''' class compares it with the recordId it labels.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecRecordType As String
		Get
			' Fixed text naming the record type whose ID is passed to ExecuteDataFormLoad as
			' recordId.
			Return "Constituent Batch Row"
		End Get
	End Property

End Class
End Namespace
