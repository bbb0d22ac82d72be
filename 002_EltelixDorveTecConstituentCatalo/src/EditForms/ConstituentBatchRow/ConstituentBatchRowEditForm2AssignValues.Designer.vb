Option Strict On
Option Explicit On


Namespace EditForms.ConstituentBatchRow
    
    <Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentBatchRowEditForm2 (Assign Values)"), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentBatchRowEditForm2AssignValues
        Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm2Data)
        
        '''<summary>
        '''ISORGANIZATION: Converts a ConstituentBatchRowEditForm2Data.Entry_IsOrganizationFooter.ISORGANIZATION to an organization record. Required fields are Organization name, Primary address city, and a valid country.
        '''</summary>
        Public Property ISORGANIZATION() As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm2Data.ISORGANIZATIONVALUES)
        
        '''<summary>
        '''KEYNAME: The primary business name to create/update if it does not exist by specifying the KEYNAME.
        '''</summary>
        Public Property KEYNAME() As Global.System.Activities.InArgument(Of String)
        
        '''<summary>
        '''FIRSTNAME: The first name of this individual constituent.
        '''</summary>
        Public Property FIRSTNAME() As Global.System.Activities.InArgument(Of String)
        
        '''<summary>
        '''MIDDLENAME: The middle name of this individual constituent.
        '''</summary>
        Public Property MIDDLENAME() As Global.System.Activities.InArgument(Of String)
        
        '''<summary>
        '''MAIDENNAME: The maiden name of this individual constituent.
        '''</summary>
        Public Property MAIDENNAME() As Global.System.Activities.InArgument(Of String)
        
        '''<summary>
        '''NICKNAME: The nickname of this individual constituent.
        '''</summary>
        Public Property NICKNAME() As Global.System.Activities.InArgument(Of String)
        
        '''<summary>
        '''TITLECODEID: Converts a title ID to this individual constituent&apos;s title. Numerous invalid conditions apply to this column. Please consult the  you mapped to this column or the Individual data form code-table definition for a list of possible values.See the DataGuide for further information.
        '''</summary>
        Public Property TITLECODEID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        '''<summary>
        '''SUFFIXCODEID: Converts a suffix ID to this individual constituent&apos;s suffix. Numerous invalid conditions apply to this column. Please consult the  you mapped to this column or the Individual data form code-table definition for a list of possible values.See the DataGuide for further information.
        '''</summary>
        Public Property SUFFIXCODEID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        '''<summary>
        '''BIRTHDATE: Set the birth date for this individual constituent.
        '''</summary>
        Public Property BIRTHDATE() As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.FuzzyDate)
        
        '''<summary>
        '''GENDERCODE: Converts a gender value to this individual constituent&apos;s gender.
        '''</summary>
        Public Property GENDERCODE() As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm2Data.GENDERCODEVALUES)
        
        '''<summary>
        '''WEBADDRESS: Sets the primary website for this organizational constituent.
        '''</summary>
        Public Property WEBADDRESS() As Global.System.Activities.InArgument(Of String)
        
        '''<summary>
        '''INDUSTRYCODEID: The organizational constituent&apos;s industry. You can specify an industry by entering an industry code ID. When saving the record, the import determines the category based on the industry code ID. Numerous invalid conditions apply to this column. Please consult the  you mapped to this column or our data form documentation for a list of possible values.See the DataGuide for further information.
        '''</summary>
        Public Property INDUSTRYCODEID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        '''<summary>
        '''PARENTCORPID: The constituent whose identifier is set as the value of this column is set as the parent corporation of the organizational constituent.
        '''</summary>
        Public Property PARENTCORPID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        '''<summary>
        '''NUMEMPLOYEES: Set the total number of employees for this organizational constituent.
        '''</summary>
        Public Property NUMEMPLOYEES() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Integer))
        
        '''<summary>
        '''NUMSUBSIDIARIES: Set the total number of known or reported subsidiaries associated with this organizational constituent.
        '''</summary>
        Public Property NUMSUBSIDIARIES() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Integer))
        
        '''<summary>
        '''ADDRESS_ADDRESSTYPECODEID: Set the address type using the code id that maps to an address type code to be assigned to this address.
        '''</summary>
        Public Property ADDRESS_ADDRESSTYPECODEID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        '''<summary>
        '''ADDRESS_COUNTRYID: Set the country using the country ID that maps to a country code to be assigned to this address.
        '''</summary>
        Public Property ADDRESS_COUNTRYID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        '''<summary>
        '''ADDRESS_ADDRESSBLOCK: Set the entire digested address block for this address. City, State, Country, and PostalCode are not required fields if this field is mapped.
        '''</summary>
        Public Property ADDRESS_ADDRESSBLOCK() As Global.System.Activities.InArgument(Of String)
        
        '''<summary>
        '''ADDRESS_CITY: Set the city for this address. Required unless AddressBlock is mapped.
        '''</summary>
        Public Property ADDRESS_CITY() As Global.System.Activities.InArgument(Of String)
        
        '''<summary>
        '''ADDRESS_STATEID: Set the state using the state ID that maps to a state in the system to be assigned to this address.
        '''</summary>
        Public Property ADDRESS_STATEID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        '''<summary>
        '''ADDRESS_POSTCODE: Set the postal code for this address.
        '''</summary>
        Public Property ADDRESS_POSTCODE() As Global.System.Activities.InArgument(Of String)
        
        '''<summary>
        '''ADDRESS_DONOTMAIL: Flags this address as a do not mail. This address will not receive any mailings, but will be considered primary. You can only have one primary address.
        '''</summary>
        Public Property ADDRESS_DONOTMAIL() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
        
        '''<summary>
        '''EMAILADDRESS_EMAILADDRESSTYPECODEID: The code ID that maps to the email address type code assigned to this email address.
        '''</summary>
        Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        '''<summary>
        '''EMAILADDRESS_EMAILADDRESS: The primary email address for this constituent.
        '''</summary>
        Public Property EMAILADDRESS_EMAILADDRESS() As Global.System.Activities.InArgument(Of String)
        
        '''<summary>
        '''CUSTOMIDENTIFIER: User-defined ID of the row. CustomIdentifier is used when you make a RowBusinessObject in the Underlying record boxes under Custom information in form and search designers or when you reference the row in pre-row or post-row load rules. Before the import process runs, the application stores the CustomIdentifier value, then removes it from the row data before the row is staged. All other identifiers for the row are auto-generated. CustomIdentifier is available in the Individual data form only.CustomIdentifier does not persist after the import process is complete.
        '''</summary>
        Public Property CUSTOMIDENTIFIER() As Global.System.Activities.InArgument(Of String)
        
        '''<summary>
        '''SEQUENCE: Indicates the order in which the records appear in the Data entry grid. When you use Sequence within a database table to order records as sorted, you cannot create Sequence as a system column in your data form catalog. This column is intended as a staging table AutoID for a data form. If you include Sequence in your file, the data form uses the information in your file to order the Data entry grid for you. However, in a database table, you can insert a record between other records.
        '''</summary>
        Public Property SEQUENCE() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Integer))
        
        '''<summary>
        '''ADDRESS_CART: Private-use barcode data that is provided by NCOA.The data can be seven characters of the DPC link data and one check digit, or 12 characters of the ZIP + 4 link data without delimiters.  If the data is less than the prescribed size, store should left-justify the data and zero fill the remaining positions.  The USPS does not accept a CART value of &quot;000000000000000&quot;. This field does not apply to addresses in Canada.
        '''</summary>
        Public Property ADDRESS_CART() As Global.System.Activities.InArgument(Of String)
        
        '''<summary>
        '''ADDRESS_DPC: Delivery point code that NCOA provides. Seven numeric characters. If the DPC is not provided, or is provided but the value is invalid (not seven characters and not all zeroes), the application calculates the value. If the data is less than the prescribed size and not all zeroes, store should left-justify the data and zero fill the remaining positions. The USPS does not accept a DPC value of &quot;0000000&quot;. This field does not apply to addresses in Canada.
        '''</summary>
        Public Property ADDRESS_DPC() As Global.System.Activities.InArgument(Of String)
        
        '''<summary>
        '''ADDRESS_LOT: Mailing code that corresponds to the last move of this constituent.
        '''</summary>
        Public Property ADDRESS_LOT() As Global.System.Activities.InArgument(Of String)
        
        '''<summary>
        '''ADDRESS_STARTDATE: The date (in MonthDay format) on which the address begins to be active.
        '''</summary>
        Public Property ADDRESS_STARTDATE() As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.MonthDay)
        
        '''<summary>
        '''ADDRESS_ENDDATE: The date (in MonthDay format) after which this address is no longer active.  If ADDRESS_DATEMEASUREDFROM is set to Final Date, the address is active until the end of the ADDRESS_ENDDATE month; otherwise, the address is active until the end of the ADDRESS_ENDDATE day.
        '''</summary>
        Public Property ADDRESS_ENDDATE() As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.MonthDay)
        
        '''<summary>
        '''PRIMARYADDRESSEE_NAMEFORMATTYPECODEID: The Name format type assigned to this primary addressee.
        '''</summary>
        Public Property PRIMARYADDRESSEE_NAMEFORMATTYPECODEID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        '''<summary>
        '''PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID: The Name format function assigned to this primary addressee.
        '''</summary>
        Public Property PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        '''<summary>
        '''PRIMARYSALUTATION_NAMEFORMATTYPECODEID: The name format type assigned to this primary salutaion.
        '''</summary>
        Public Property PRIMARYSALUTATION_NAMEFORMATTYPECODEID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        '''<summary>
        '''PRIMARYSALUTATION_NAMEFORMATFUNCTIONID: The name format function assigned to this primary salutaion.
        '''</summary>
        Public Property PRIMARYSALUTATION_NAMEFORMATFUNCTIONID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        '''<summary>
        '''ISDECEASED: Sets whether this individual constituent is deceased. To properly convert this attribute to our constituent data type, there can be no primary business assigned to this individual constituent.
        '''</summary>
        Public Property ISDECEASED() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
        
        '''<summary>
        '''DECEASEDDATE: Set the deceased date for this individual constituent.
        '''</summary>
        Public Property DECEASEDDATE() As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.FuzzyDate)
        
        '''<summary>
        '''EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID: The institution identifier to associate with this individual constituents social history.  If no social history matches a institution at the individual constituent, we create a new social history.  If there is no institution by that id, we create a new institution.
        '''</summary>
        Public Property EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        '''<summary>
        '''EDUCATIONALHISTORY_ISPRIMARYRECORD: Flags the social history as a primary social history.  This is important for those who are a student at one time in a educational program.  When they are associated to the school multiple times, having a primary applied to the most recent educational history and remove from the previous primary social history.  Because we add them in order, set this to not true on all but the last row in the file.
        '''</summary>
        Public Property EDUCATIONALHISTORY_ISPRIMARYRECORD() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
        
        '''<summary>
        '''EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID: Sets the code ID that maps to the social history type to be assigned to this social history.
        '''</summary>
        Public Property EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        '''<summary>
        '''EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID: The Code ID that maps to the history status to be assigned to this social history.
        '''</summary>
        Public Property EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        '''<summary>
        '''EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE: Sets the constituency status for this individual constituent.
        '''</summary>
        Public Property EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE() As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm2Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)
        
        '''<summary>
        '''EDUCATIONALHISTORY_CLASSOF: Represents the school class for the social history.
        '''</summary>
        Public Property EDUCATIONALHISTORY_CLASSOF() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Integer))
        
        '''<summary>
        '''EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID: The degree code ID that maps to the degree code earned by the constituent during the social history.
        '''</summary>
        Public Property EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        '''<summary>
        '''EDUCATIONALHISTORY_GPA: The final grade point average earned by the constituent during this social history.
        '''</summary>
        Public Property EDUCATIONALHISTORY_GPA() As Global.System.Activities.InArgument(Of Decimal)
        
        '''<summary>
        '''EDUCATIONALHISTORY_STARTDATE: The date on which the social history and constituent association begins.
        '''</summary>
        Public Property EDUCATIONALHISTORY_STARTDATE() As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.FuzzyDate)
        
        '''<summary>
        '''EDUCATIONALHISTORY_ENDDATE: The date on which the social history and constituent association ends.
        '''</summary>
        Public Property EDUCATIONALHISTORY_ENDDATE() As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.FuzzyDate)
        
        '''<summary>
        '''EDUCATIONALHISTORY_KNOWNNAME: The known name as the constituent used for this social history.
        '''</summary>
        Public Property EDUCATIONALHISTORY_KNOWNNAME() As Global.System.Activities.InArgument(Of String)
        
        '''<summary>
        '''EDUCATIONALHISTORY_FRATERNITY: The Greek letter identification of the fraternity joined by the constituent during this social history.
        '''</summary>
        Public Property EDUCATIONALHISTORY_FRATERNITY() As Global.System.Activities.InArgument(Of String)
        
        '''<summary>
        '''SPOUSEID: The ID of the spousal record for the individual. If SPOUSE_* columns are mapped, and SPOUSEID is not mapped, then the import will look up an existing record that matches. If there is no existing record that matches a new constituent will be created for the spouse using SPOUSERECORDTYPE (or Individual if it is not mapped). If SPOUSE_* columns are not mapped, and SPOUSEID is mapped then it must match an existing constituent.
        '''</summary>
        Public Property SPOUSEID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        '''<summary>
        '''SPOUSE_RELATIONSHIPTYPECODEID: If SPOUSE_* columns are mapped, this column holds the relationship of the constituent to the newly created spouse record.
        '''</summary>
        Public Property SPOUSE_RELATIONSHIPTYPECODEID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        '''<summary>
        '''SPOUSE_RECIPROCALTYPECODEID: If SPOUSE_* columns are mapped, this column holds the reciprocal relationship of the newly created spouse to the constituent.
        '''</summary>
        Public Property SPOUSE_RECIPROCALTYPECODEID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        '''<summary>
        '''SPOUSE_KEYNAME: The KEYNAME of the spouse in the relationship. This column is used by the import to find the matching spouse in the system to link with the parent constituent in a spousal relationship. This column is part of the primary key, and all spousal relationship columns are optional. This column can be specified without any other spousal relationship columns as long as the KEYNAME identifies an existing constituent in the system. If the KEYNAME you specify does not match any records in the system it is required that all remaining spousal relationship columns be specified.
        '''</summary>
        Public Property SPOUSE_KEYNAME() As Global.System.Activities.InArgument(Of String)
        
        '''<summary>
        '''SPOUSE_FIRSTNAME: The first name of the spouse individual.
        '''</summary>
        Public Property SPOUSE_FIRSTNAME() As Global.System.Activities.InArgument(Of String)
        
        '''<summary>
        '''SPOUSE_MIDDLENAME: The middle name of the spouse individual.
        '''</summary>
        Public Property SPOUSE_MIDDLENAME() As Global.System.Activities.InArgument(Of String)
        
        '''<summary>
        '''SPOUSE_MAIDENNAME: The maiden name of the spouse.
        '''</summary>
        Public Property SPOUSE_MAIDENNAME() As Global.System.Activities.InArgument(Of String)
        
        '''<summary>
        '''SPOUSE_NICKNAME: The nickname of the spouse.
        '''</summary>
        Public Property SPOUSE_NICKNAME() As Global.System.Activities.InArgument(Of String)
        
        '''<summary>
        '''SPOUSE_TITLECODEID: The title code ID that maps to the title code to be assigned to the spouse.
        '''</summary>
        Public Property SPOUSE_TITLECODEID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        '''<summary>
        '''SPOUSE_SUFFIXCODEID: The suffix code ID that maps to the suffix code to be assigned to the spouse.
        '''</summary>
        Public Property SPOUSE_SUFFIXCODEID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        '''<summary>
        '''SPOUSE_GENDERCODE: The gender code to assign to the spouse individual.
        '''</summary>
        Public Property SPOUSE_GENDERCODE() As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm2Data.SPOUSE_GENDERCODEVALUES)
        
        '''<summary>
        '''SPOUSE_BIRTHDATE: The birth date of the spouse.
        '''</summary>
        Public Property SPOUSE_BIRTHDATE() As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.FuzzyDate)
        
        '''<summary>
        '''SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID: The code ID that maps to the email address type code assigned to the spouse&apos;s email address.
        '''</summary>
        Public Property SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        '''<summary>
        '''SPOUSE_EMAILADDRESS_EMAILADDRESS: The primary email address of the spouse.
        '''</summary>
        Public Property SPOUSE_EMAILADDRESS_EMAILADDRESS() As Global.System.Activities.InArgument(Of String)
        
        '''<summary>
        '''SPOUSE_COPY_ADDRESS: &quot;Yes&quot; copies the primary business&apos;s primary address (or the individual constituent&apos;s if there is no primary business) to the spouse.  &quot;No&quot; to ignore it when copying.Always set SPOUSE_COPY_ADDRESS, SPOUSE_COPY_PHONENUMBER, and SPOUSE_COPY_EMAILADDRESS to Yes to ensure that the spouse receives the same contact information as the constituent. Otherwise, imports must send this information again for any address, phone number, or email address changes made to the constituent. As the constituent&apos;s information changes, the import only needs to send the new information to the constituent. All of that constituent&apos;s spouses will be automatically updated.
        '''</summary>
        Public Property SPOUSE_COPY_ADDRESS() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
        
        '''<summary>
        '''SPOUSE_COPY_PHONENUMBER: &quot;Yes&quot; copies the primary business&apos;s primary phone number (or the individual constituent&apos;s if there is no primary business) to the spouse.  &quot;No&quot; to ignore it when copying.Always set SPOUSE_COPY_ADDRESS, SPOUSE_COPY_PHONENUMBER, and SPOUSE_COPY_EMAILADDRESS to Yes to ensure that the spouse receives the same contact information as the constituent. Otherwise, imports must send this information again for any address, phone number, or email address changes made to the constituent. As the constituent&apos;s information changes, the import only needs to send the new information to the constituent. All of that constituent&apos;s spouses will be automatically updated.
        '''</summary>
        Public Property SPOUSE_COPY_PHONENUMBER() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
        
        '''<summary>
        '''SPOUSE_COPY_EMAILADDRESS: &quot;Yes&quot; copies the primary business&apos;s primary email address (or the individual constituent&apos;s if there is no primary business) to the spouse.  &quot;No&quot; to ignore it when copying.Always set SPOUSE_COPY_ADDRESS, SPOUSE_COPY_PHONENUMBER, and SPOUSE_COPY_EMAILADDRESS to Yes to ensure that the spouse receives the same contact information as the constituent. Otherwise, imports must send this information again for any address, phone number, or email address changes made to the constituent. As the constituent&apos;s information changes, the import only needs to send the new information to the constituent. All of that constituent&apos;s spouses will be automatically updated.
        '''</summary>
        Public Property SPOUSE_COPY_EMAILADDRESS() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
        
        Public Property PRIMARYBUSINESSID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        '''<summary>
        '''PRIMARYBUSINESS_RELATIONSHIPTYPECODEID: If PRIMARYBUSINESS_* columns are mapped, this column holds the relationship of the constituent to the newly created primary business record.
        '''</summary>
        Public Property PRIMARYBUSINESS_RELATIONSHIPTYPECODEID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        '''<summary>
        '''PRIMARYBUSINESS_RECIPROCALTYPECODEID: If PRIMARYBUSINESS_* columns are mapped, this column holds the reciprocal relationship of the newly created primary business to the constituent.
        '''</summary>
        Public Property PRIMARYBUSINESS_RECIPROCALTYPECODEID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        '''<summary>
        '''PRIMARYBUSINESS_KEYNAME: The KEYNAME of the primary business in the relationship. This column is used by the import to find the matching primary business in the system to link with the constituent. This column is part of the primary key, and all primary business relationship columns are optional. This column can be specified without any other primary business relationship columns as long as the KEYNAME identifies an existing constituent in the system. If the KEYNAME you specify does not match any records in the system it is required that all remaining primary business relationship columns be specified.
        '''</summary>
        Public Property PRIMARYBUSINESS_KEYNAME() As Global.System.Activities.InArgument(Of String)
        
        '''<summary>
        '''PRIMARYBUSINESS_PHONE_PHONETYPECODEID: The Phone type to associate with the newly created primary business&apos;s primary phone.
        '''</summary>
        Public Property PRIMARYBUSINESS_PHONE_PHONETYPECODEID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        '''<summary>
        '''PRIMARYBUSINESS_PHONE_NUMBER: The primary phone number of the newly created primary business.
        '''</summary>
        Public Property PRIMARYBUSINESS_PHONE_NUMBER() As Global.System.Activities.InArgument(Of String)
        
        '''<summary>
        '''PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID: The code ID that maps to the email address type code assigned to the newly created primary business&apos;s primary email address.
        '''</summary>
        Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        '''<summary>
        '''PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS: The primary email address of the newly created primary business.
        '''</summary>
        Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS() As Global.System.Activities.InArgument(Of String)
        
        '''<summary>
        '''PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID: Address type ID that maps to an address code to be assigned to the newly created primary businesses first address.
        '''</summary>
        Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        '''<summary>
        '''PRIMARYBUSINESS_ADDRESS_COUNTRYID: If mapped, this country ID is assigned to the newly created primary businesses primary address country. See the following table for valid Country IDs.
        '''</summary>
        Public Property PRIMARYBUSINESS_ADDRESS_COUNTRYID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        '''<summary>
        '''PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK: If mapped, AddressBlock is assigned to the newly created primary businesses primary address addressblock.
        '''</summary>
        Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK() As Global.System.Activities.InArgument(Of String)
        
        '''<summary>
        '''PRIMARYBUSINESS_ADDRESS_CITY: If mapped, city is assigned to the newly created primary businesses primary address city.
        '''</summary>
        Public Property PRIMARYBUSINESS_ADDRESS_CITY() As Global.System.Activities.InArgument(Of String)
        
        '''<summary>
        '''PRIMARYBUSINESS_ADDRESS_STATEID: If mapped, state ID is assigned to the newly created primary businesses primary address state. See the following table for valid State IDs.
        '''</summary>
        Public Property PRIMARYBUSINESS_ADDRESS_STATEID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        '''<summary>
        '''PRIMARYBUSINESS_ADDRESS_POSTCODE: If mapped, the postal code is assigned to the newly created primary businesses primary address postal code.
        '''</summary>
        Public Property PRIMARYBUSINESS_ADDRESS_POSTCODE() As Global.System.Activities.InArgument(Of String)
        
        '''<summary>
        '''PRIMARYBUSINESS_ADDRESS_CART: Private-use barcode data that is provided by NCOA.The data can be seven characters of the DPC link data and one check digit, or 12 characters of the ZIP + 4 link data without delimiters.  If the data is less than the prescribed size, store should left-justify the data and zero fill the remaining positions.  The USPS does not accept a CART value of &quot;000000000000000&quot;. This field does not apply to addresses in Canada.
        '''</summary>
        Public Property PRIMARYBUSINESS_ADDRESS_CART() As Global.System.Activities.InArgument(Of String)
        
        '''<summary>
        '''PRIMARYBUSINESS_ADDRESS_DPC: Delivery point code that NCOA provides. Seven numeric characters. If the DPC is not provided, or is provided but the value is invalid (not seven characters and not all zeroes), the application calculates the value. If the data is less than the prescribed size and not all zeroes, store should left-justify the data and zero fill the remaining positions. The USPS does not accept a DPC value of &quot;0000000&quot;. This field does not apply to addresses in Canada.
        '''</summary>
        Public Property PRIMARYBUSINESS_ADDRESS_DPC() As Global.System.Activities.InArgument(Of String)
        
        '''<summary>
        '''PRIMARYBUSINESS_ADDRESS_LOT: If mapped, lot is assigned to the newly created primary businesses primary address.
        '''</summary>
        Public Property PRIMARYBUSINESS_ADDRESS_LOT() As Global.System.Activities.InArgument(Of String)
        
        '''<summary>
        '''PRIMARYBUSINESS_ADDRESS_DONOTMAIL: If mapped, do not mail is assigned to the newly created primary businesses primary address.
        '''</summary>
        Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAIL() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
        
        '''<summary>
        '''PRIMARYBUSINESS_INDUSTRYCODEID: If mapped the code ID that maps to the code value for the Organization Industry indicates what industry you want to assign to the newly created primary business.
        '''</summary>
        Public Property PRIMARYBUSINESS_INDUSTRYCODEID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        '''<summary>
        '''PRIMARYBUSINESS_NUMEMPLOYEES: If mapped, NumEmployees is assigned to the newly created primary business.
        '''</summary>
        Public Property PRIMARYBUSINESS_NUMEMPLOYEES() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Integer))
        
        '''<summary>
        '''PRIMARYBUSINESS_NUMSUBSIDIARIES: If mapped, number of subsidiaries assigned to the newly created primary business.
        '''</summary>
        Public Property PRIMARYBUSINESS_NUMSUBSIDIARIES() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Integer))
        
        '''<summary>
        '''PRIMARYBUSINESS_WEBADDRESS: If mapped, WebAddress is assigned to the newly created primary business.
        '''</summary>
        Public Property PRIMARYBUSINESS_WEBADDRESS() As Global.System.Activities.InArgument(Of String)
        
        '''<summary>
        '''PRIMARYBUSINESS_PARENTCORPID: If mapped, PRIMARYBUSINESS_PARENTCORPID is assigned to the newly created primary business as its parent corporation. This must be the constituent id of an existing corporation, it can itself not have a parent corporation, and it can not be the current parent corporation of this organozational constituent.
        '''</summary>
        Public Property PRIMARYBUSINESS_PARENTCORPID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        '''<summary>
        '''CONSTIT_SECURITY_ATTRIBUTEID: If customized to accept a security attribute, cells with a value that matches a security attribute name will apply the security value to the record.
        '''</summary>
        Public Property CONSTIT_SECURITY_ATTRIBUTEID() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        '''<summary>
        '''Assigns workflow data to form data entity
        '''</summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As Global.System.Activities.CodeActivityContext, ByVal fd As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm2Data)
            If (Not (Me.ISORGANIZATION.Expression) Is Nothing) Then
                fd.ISORGANIZATION = Me.ISORGANIZATION.Get(context)
            End If
            If (Not (Me.KEYNAME.Expression) Is Nothing) Then
                fd.KEYNAME = Me.KEYNAME.Get(context)
            End If
            If (Not (Me.FIRSTNAME.Expression) Is Nothing) Then
                fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
            End If
            If (Not (Me.MIDDLENAME.Expression) Is Nothing) Then
                fd.MIDDLENAME = Me.MIDDLENAME.Get(context)
            End If
            If (Not (Me.MAIDENNAME.Expression) Is Nothing) Then
                fd.MAIDENNAME = Me.MAIDENNAME.Get(context)
            End If
            If (Not (Me.NICKNAME.Expression) Is Nothing) Then
                fd.NICKNAME = Me.NICKNAME.Get(context)
            End If
            If (Not (Me.TITLECODEID.Expression) Is Nothing) Then
                fd.TITLECODEID = Me.TITLECODEID.Get(context)
            End If
            If (Not (Me.SUFFIXCODEID.Expression) Is Nothing) Then
                fd.SUFFIXCODEID = Me.SUFFIXCODEID.Get(context)
            End If
            If (Not (Me.BIRTHDATE.Expression) Is Nothing) Then
                fd.BIRTHDATE = Me.BIRTHDATE.Get(context)
            End If
            If (Not (Me.GENDERCODE.Expression) Is Nothing) Then
                fd.GENDERCODE = Me.GENDERCODE.Get(context)
            End If
            If (Not (Me.WEBADDRESS.Expression) Is Nothing) Then
                fd.WEBADDRESS = Me.WEBADDRESS.Get(context)
            End If
            If (Not (Me.INDUSTRYCODEID.Expression) Is Nothing) Then
                fd.INDUSTRYCODEID = Me.INDUSTRYCODEID.Get(context)
            End If
            If (Not (Me.PARENTCORPID.Expression) Is Nothing) Then
                fd.PARENTCORPID = Me.PARENTCORPID.Get(context)
            End If
            If (Not (Me.NUMEMPLOYEES.Expression) Is Nothing) Then
                fd.NUMEMPLOYEES = Me.NUMEMPLOYEES.Get(context)
            End If
            If (Not (Me.NUMSUBSIDIARIES.Expression) Is Nothing) Then
                fd.NUMSUBSIDIARIES = Me.NUMSUBSIDIARIES.Get(context)
            End If
            If (Not (Me.ADDRESS_ADDRESSTYPECODEID.Expression) Is Nothing) Then
                fd.ADDRESS_ADDRESSTYPECODEID = Me.ADDRESS_ADDRESSTYPECODEID.Get(context)
            End If
            If (Not (Me.ADDRESS_COUNTRYID.Expression) Is Nothing) Then
                fd.ADDRESS_COUNTRYID = Me.ADDRESS_COUNTRYID.Get(context)
            End If
            If (Not (Me.ADDRESS_ADDRESSBLOCK.Expression) Is Nothing) Then
                fd.ADDRESS_ADDRESSBLOCK = Me.ADDRESS_ADDRESSBLOCK.Get(context)
            End If
            If (Not (Me.ADDRESS_CITY.Expression) Is Nothing) Then
                fd.ADDRESS_CITY = Me.ADDRESS_CITY.Get(context)
            End If
            If (Not (Me.ADDRESS_STATEID.Expression) Is Nothing) Then
                fd.ADDRESS_STATEID = Me.ADDRESS_STATEID.Get(context)
            End If
            If (Not (Me.ADDRESS_POSTCODE.Expression) Is Nothing) Then
                fd.ADDRESS_POSTCODE = Me.ADDRESS_POSTCODE.Get(context)
            End If
            If (Not (Me.ADDRESS_DONOTMAIL.Expression) Is Nothing) Then
                fd.ADDRESS_DONOTMAIL = Me.ADDRESS_DONOTMAIL.Get(context)
            End If
            If (Not (Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression) Is Nothing) Then
                fd.EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
            End If
            If (Not (Me.EMAILADDRESS_EMAILADDRESS.Expression) Is Nothing) Then
                fd.EMAILADDRESS_EMAILADDRESS = Me.EMAILADDRESS_EMAILADDRESS.Get(context)
            End If
            If (Not (Me.CUSTOMIDENTIFIER.Expression) Is Nothing) Then
                fd.CUSTOMIDENTIFIER = Me.CUSTOMIDENTIFIER.Get(context)
            End If
            If (Not (Me.SEQUENCE.Expression) Is Nothing) Then
                fd.SEQUENCE = Me.SEQUENCE.Get(context)
            End If
            If (Not (Me.ADDRESS_CART.Expression) Is Nothing) Then
                fd.ADDRESS_CART = Me.ADDRESS_CART.Get(context)
            End If
            If (Not (Me.ADDRESS_DPC.Expression) Is Nothing) Then
                fd.ADDRESS_DPC = Me.ADDRESS_DPC.Get(context)
            End If
            If (Not (Me.ADDRESS_LOT.Expression) Is Nothing) Then
                fd.ADDRESS_LOT = Me.ADDRESS_LOT.Get(context)
            End If
            If (Not (Me.ADDRESS_STARTDATE.Expression) Is Nothing) Then
                fd.ADDRESS_STARTDATE = Me.ADDRESS_STARTDATE.Get(context)
            End If
            If (Not (Me.ADDRESS_ENDDATE.Expression) Is Nothing) Then
                fd.ADDRESS_ENDDATE = Me.ADDRESS_ENDDATE.Get(context)
            End If
            If (Not (Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Expression) Is Nothing) Then
                fd.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Get(context)
            End If
            If (Not (Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Expression) Is Nothing) Then
                fd.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Get(context)
            End If
            If (Not (Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Expression) Is Nothing) Then
                fd.PRIMARYSALUTATION_NAMEFORMATTYPECODEID = Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Get(context)
            End If
            If (Not (Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Expression) Is Nothing) Then
                fd.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Get(context)
            End If
            If (Not (Me.ISDECEASED.Expression) Is Nothing) Then
                fd.ISDECEASED = Me.ISDECEASED.Get(context)
            End If
            If (Not (Me.DECEASEDDATE.Expression) Is Nothing) Then
                fd.DECEASEDDATE = Me.DECEASEDDATE.Get(context)
            End If
            If (Not (Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Expression) Is Nothing) Then
                fd.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Get(context)
            End If
            If (Not (Me.EDUCATIONALHISTORY_ISPRIMARYRECORD.Expression) Is Nothing) Then
                fd.EDUCATIONALHISTORY_ISPRIMARYRECORD = Me.EDUCATIONALHISTORY_ISPRIMARYRECORD.Get(context)
            End If
            If (Not (Me.EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID.Expression) Is Nothing) Then
                fd.EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID = Me.EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID.Get(context)
            End If
            If (Not (Me.EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID.Expression) Is Nothing) Then
                fd.EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID = Me.EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID.Get(context)
            End If
            If (Not (Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Expression) Is Nothing) Then
                fd.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Get(context)
            End If
            If (Not (Me.EDUCATIONALHISTORY_CLASSOF.Expression) Is Nothing) Then
                fd.EDUCATIONALHISTORY_CLASSOF = Me.EDUCATIONALHISTORY_CLASSOF.Get(context)
            End If
            If (Not (Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Expression) Is Nothing) Then
                fd.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Get(context)
            End If
            If (Not (Me.EDUCATIONALHISTORY_GPA.Expression) Is Nothing) Then
                fd.EDUCATIONALHISTORY_GPA = Me.EDUCATIONALHISTORY_GPA.Get(context)
            End If
            If (Not (Me.EDUCATIONALHISTORY_STARTDATE.Expression) Is Nothing) Then
                fd.EDUCATIONALHISTORY_STARTDATE = Me.EDUCATIONALHISTORY_STARTDATE.Get(context)
            End If
            If (Not (Me.EDUCATIONALHISTORY_ENDDATE.Expression) Is Nothing) Then
                fd.EDUCATIONALHISTORY_ENDDATE = Me.EDUCATIONALHISTORY_ENDDATE.Get(context)
            End If
            If (Not (Me.EDUCATIONALHISTORY_KNOWNNAME.Expression) Is Nothing) Then
                fd.EDUCATIONALHISTORY_KNOWNNAME = Me.EDUCATIONALHISTORY_KNOWNNAME.Get(context)
            End If
            If (Not (Me.EDUCATIONALHISTORY_FRATERNITY.Expression) Is Nothing) Then
                fd.EDUCATIONALHISTORY_FRATERNITY = Me.EDUCATIONALHISTORY_FRATERNITY.Get(context)
            End If
            If (Not (Me.SPOUSEID.Expression) Is Nothing) Then
                fd.SPOUSEID = Me.SPOUSEID.Get(context)
            End If
            If (Not (Me.SPOUSE_RELATIONSHIPTYPECODEID.Expression) Is Nothing) Then
                fd.SPOUSE_RELATIONSHIPTYPECODEID = Me.SPOUSE_RELATIONSHIPTYPECODEID.Get(context)
            End If
            If (Not (Me.SPOUSE_RECIPROCALTYPECODEID.Expression) Is Nothing) Then
                fd.SPOUSE_RECIPROCALTYPECODEID = Me.SPOUSE_RECIPROCALTYPECODEID.Get(context)
            End If
            If (Not (Me.SPOUSE_KEYNAME.Expression) Is Nothing) Then
                fd.SPOUSE_KEYNAME = Me.SPOUSE_KEYNAME.Get(context)
            End If
            If (Not (Me.SPOUSE_FIRSTNAME.Expression) Is Nothing) Then
                fd.SPOUSE_FIRSTNAME = Me.SPOUSE_FIRSTNAME.Get(context)
            End If
            If (Not (Me.SPOUSE_MIDDLENAME.Expression) Is Nothing) Then
                fd.SPOUSE_MIDDLENAME = Me.SPOUSE_MIDDLENAME.Get(context)
            End If
            If (Not (Me.SPOUSE_MAIDENNAME.Expression) Is Nothing) Then
                fd.SPOUSE_MAIDENNAME = Me.SPOUSE_MAIDENNAME.Get(context)
            End If
            If (Not (Me.SPOUSE_NICKNAME.Expression) Is Nothing) Then
                fd.SPOUSE_NICKNAME = Me.SPOUSE_NICKNAME.Get(context)
            End If
            If (Not (Me.SPOUSE_TITLECODEID.Expression) Is Nothing) Then
                fd.SPOUSE_TITLECODEID = Me.SPOUSE_TITLECODEID.Get(context)
            End If
            If (Not (Me.SPOUSE_SUFFIXCODEID.Expression) Is Nothing) Then
                fd.SPOUSE_SUFFIXCODEID = Me.SPOUSE_SUFFIXCODEID.Get(context)
            End If
            If (Not (Me.SPOUSE_GENDERCODE.Expression) Is Nothing) Then
                fd.SPOUSE_GENDERCODE = Me.SPOUSE_GENDERCODE.Get(context)
            End If
            If (Not (Me.SPOUSE_BIRTHDATE.Expression) Is Nothing) Then
                fd.SPOUSE_BIRTHDATE = Me.SPOUSE_BIRTHDATE.Get(context)
            End If
            If (Not (Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression) Is Nothing) Then
                fd.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
            End If
            If (Not (Me.SPOUSE_EMAILADDRESS_EMAILADDRESS.Expression) Is Nothing) Then
                fd.SPOUSE_EMAILADDRESS_EMAILADDRESS = Me.SPOUSE_EMAILADDRESS_EMAILADDRESS.Get(context)
            End If
            If (Not (Me.SPOUSE_COPY_ADDRESS.Expression) Is Nothing) Then
                fd.SPOUSE_COPY_ADDRESS = Me.SPOUSE_COPY_ADDRESS.Get(context)
            End If
            If (Not (Me.SPOUSE_COPY_PHONENUMBER.Expression) Is Nothing) Then
                fd.SPOUSE_COPY_PHONENUMBER = Me.SPOUSE_COPY_PHONENUMBER.Get(context)
            End If
            If (Not (Me.SPOUSE_COPY_EMAILADDRESS.Expression) Is Nothing) Then
                fd.SPOUSE_COPY_EMAILADDRESS = Me.SPOUSE_COPY_EMAILADDRESS.Get(context)
            End If
            If (Not (Me.PRIMARYBUSINESSID.Expression) Is Nothing) Then
                fd.PRIMARYBUSINESSID = Me.PRIMARYBUSINESSID.Get(context)
            End If
            If (Not (Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID.Expression) Is Nothing) Then
                fd.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID.Get(context)
            End If
            If (Not (Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID.Expression) Is Nothing) Then
                fd.PRIMARYBUSINESS_RECIPROCALTYPECODEID = Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID.Get(context)
            End If
            If (Not (Me.PRIMARYBUSINESS_KEYNAME.Expression) Is Nothing) Then
                fd.PRIMARYBUSINESS_KEYNAME = Me.PRIMARYBUSINESS_KEYNAME.Get(context)
            End If
            If (Not (Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Expression) Is Nothing) Then
                fd.PRIMARYBUSINESS_PHONE_PHONETYPECODEID = Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Get(context)
            End If
            If (Not (Me.PRIMARYBUSINESS_PHONE_NUMBER.Expression) Is Nothing) Then
                fd.PRIMARYBUSINESS_PHONE_NUMBER = Me.PRIMARYBUSINESS_PHONE_NUMBER.Get(context)
            End If
            If (Not (Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression) Is Nothing) Then
                fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
            End If
            If (Not (Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Expression) Is Nothing) Then
                fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Get(context)
            End If
            If (Not (Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID.Expression) Is Nothing) Then
                fd.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID.Get(context)
            End If
            If (Not (Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID.Expression) Is Nothing) Then
                fd.PRIMARYBUSINESS_ADDRESS_COUNTRYID = Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID.Get(context)
            End If
            If (Not (Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK.Expression) Is Nothing) Then
                fd.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK.Get(context)
            End If
            If (Not (Me.PRIMARYBUSINESS_ADDRESS_CITY.Expression) Is Nothing) Then
                fd.PRIMARYBUSINESS_ADDRESS_CITY = Me.PRIMARYBUSINESS_ADDRESS_CITY.Get(context)
            End If
            If (Not (Me.PRIMARYBUSINESS_ADDRESS_STATEID.Expression) Is Nothing) Then
                fd.PRIMARYBUSINESS_ADDRESS_STATEID = Me.PRIMARYBUSINESS_ADDRESS_STATEID.Get(context)
            End If
            If (Not (Me.PRIMARYBUSINESS_ADDRESS_POSTCODE.Expression) Is Nothing) Then
                fd.PRIMARYBUSINESS_ADDRESS_POSTCODE = Me.PRIMARYBUSINESS_ADDRESS_POSTCODE.Get(context)
            End If
            If (Not (Me.PRIMARYBUSINESS_ADDRESS_CART.Expression) Is Nothing) Then
                fd.PRIMARYBUSINESS_ADDRESS_CART = Me.PRIMARYBUSINESS_ADDRESS_CART.Get(context)
            End If
            If (Not (Me.PRIMARYBUSINESS_ADDRESS_DPC.Expression) Is Nothing) Then
                fd.PRIMARYBUSINESS_ADDRESS_DPC = Me.PRIMARYBUSINESS_ADDRESS_DPC.Get(context)
            End If
            If (Not (Me.PRIMARYBUSINESS_ADDRESS_LOT.Expression) Is Nothing) Then
                fd.PRIMARYBUSINESS_ADDRESS_LOT = Me.PRIMARYBUSINESS_ADDRESS_LOT.Get(context)
            End If
            If (Not (Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Expression) Is Nothing) Then
                fd.PRIMARYBUSINESS_ADDRESS_DONOTMAIL = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Get(context)
            End If
            If (Not (Me.PRIMARYBUSINESS_INDUSTRYCODEID.Expression) Is Nothing) Then
                fd.PRIMARYBUSINESS_INDUSTRYCODEID = Me.PRIMARYBUSINESS_INDUSTRYCODEID.Get(context)
            End If
            If (Not (Me.PRIMARYBUSINESS_NUMEMPLOYEES.Expression) Is Nothing) Then
                fd.PRIMARYBUSINESS_NUMEMPLOYEES = Me.PRIMARYBUSINESS_NUMEMPLOYEES.Get(context)
            End If
            If (Not (Me.PRIMARYBUSINESS_NUMSUBSIDIARIES.Expression) Is Nothing) Then
                fd.PRIMARYBUSINESS_NUMSUBSIDIARIES = Me.PRIMARYBUSINESS_NUMSUBSIDIARIES.Get(context)
            End If
            If (Not (Me.PRIMARYBUSINESS_WEBADDRESS.Expression) Is Nothing) Then
                fd.PRIMARYBUSINESS_WEBADDRESS = Me.PRIMARYBUSINESS_WEBADDRESS.Get(context)
            End If
            If (Not (Me.PRIMARYBUSINESS_PARENTCORPID.Expression) Is Nothing) Then
                fd.PRIMARYBUSINESS_PARENTCORPID = Me.PRIMARYBUSINESS_PARENTCORPID.Get(context)
            End If
            If (Not (Me.CONSTIT_SECURITY_ATTRIBUTEID.Expression) Is Nothing) Then
                fd.CONSTIT_SECURITY_ATTRIBUTEID = Me.CONSTIT_SECURITY_ATTRIBUTEID.Get(context)
            End If
        End Sub
    End Class
End Namespace
