Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow

Namespace EditForms.ConstituentBatchRow

	''' <exclude/>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentBatchRowEditForm7 (Assign Values)")>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class ConstituentBatchRowEditForm7AssignValues
		Inherits FormDataAssignValues(Of ConstituentBatchRowEditForm7Data)

		''' <exclude/>
		Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As ConstituentBatchRowEditForm7Data)

		   ' Copies each bound workflow argument onto fd, one property at a time. The test is
		   ' whether an expression was bound, not whether its value is non-null. An unbound
		   ' argument leaves the matching property of fd as it was. A bound expression that yields
		   ' Nothing overwrites the property with Nothing. A workflow can therefore clear a field
		   ' only by binding it explicitly to Nothing; leaving it unbound keeps the old value.
		   If ISORGANIZATION.Expression IsNot Nothing Then fd.ISORGANIZATION = ISORGANIZATION.Get(context)
		   ' Each Get runs only when its own line is reached, so an exception thrown while
		   ' evaluating a bound expression stops the method partway. Properties assigned above
		   ' that point keep their new values, and none of the properties below it are written.
		   If KEYNAME.Expression IsNot Nothing Then fd.KEYNAME = KEYNAME.Get(context)
		   ' FIRSTNAME, MIDDLENAME and the other name parts are separate strings. Nothing here
		   ' builds KEYNAME from them or checks them against it, so binding only FIRSTNAME changes
		   ' the first name and leaves KEYNAME as it was.
		   If FIRSTNAME.Expression IsNot Nothing Then fd.FIRSTNAME = FIRSTNAME.Get(context)
		   ' The string is stored exactly as the expression returns it. This method does no
		   ' trimming, casing or length checking.
		   If MIDDLENAME.Expression IsNot Nothing Then fd.MIDDLENAME = MIDDLENAME.Get(context)
		   If MAIDENNAME.Expression IsNot Nothing Then fd.MAIDENNAME = MAIDENNAME.Get(context)
		   ' For example, if fd.NICKNAME holds an old nickname and the workflow binds NICKNAME to
		   ' an expression yielding a new one, the new string replaces it. If NICKNAME is left
		   ' unbound, the old one stays.
		   If NICKNAME.Expression IsNot Nothing Then fd.NICKNAME = NICKNAME.Get(context)
		   ' For the nullable code IDs, binding Nothing removes the code from fd, while leaving
		   ' the argument unbound keeps the code already there.
		   If TITLECODEID.Expression IsNot Nothing Then fd.TITLECODEID = TITLECODEID.Get(context)
		   ' This method does not look up or check the Guid it reads. Whatever nullable Guid the
		   ' expression yields is stored in fd.SUFFIXCODEID.
		   If SUFFIXCODEID.Expression IsNot Nothing Then fd.SUFFIXCODEID = SUFFIXCODEID.Get(context)
		   ' BIRTHDATE is typed FuzzyDate, unlike the nullable Date used for GROUPSTARTDATE
		   ' further down. The value from Get is stored with no conversion or range check here.
		   If BIRTHDATE.Expression IsNot Nothing Then fd.BIRTHDATE = BIRTHDATE.Get(context)
		   ' GENDERCODE, like ISORGANIZATION above it, is typed by an enum nested in
		   ' ConstituentBatchRowEditForm7Data, and an enum is a value type. A bound expression
		   ' that evaluates to Nothing therefore gives the enum's zero value rather than an empty
		   ' field, unlike the nullable Guid and Integer arguments.
		   If GENDERCODE.Expression IsNot Nothing Then fd.GENDERCODE = GENDERCODE.Get(context)
		   ' The web address is copied as a plain string. No format or scheme check happens in
		   ' this method.
		   If WEBADDRESS.Expression IsNot Nothing Then fd.WEBADDRESS = WEBADDRESS.Get(context)
		   ' INDUSTRYCODEID is the constituent's own industry code. PRIMARYBUSINESS_INDUSTRYCODEID
		   ' further down is a different property fed by a different argument.
		   If INDUSTRYCODEID.Expression IsNot Nothing Then fd.INDUSTRYCODEID = INDUSTRYCODEID.Get(context)
		   ' PARENTCORPID is stored as given. It has no link here to PRIMARYBUSINESS_PARENTCORPID,
		   ' which is set further down from its own argument.
		   If PARENTCORPID.Expression IsNot Nothing Then fd.PARENTCORPID = PARENTCORPID.Get(context)
		   ' Nothing and 0 are different here. A bound expression that yields 0 stores 0, one that
		   ' yields Nothing stores no value, and an unbound argument keeps the existing count.
		   If NUMEMPLOYEES.Expression IsNot Nothing Then fd.NUMEMPLOYEES = NUMEMPLOYEES.Get(context)
		   ' For example, say fd holds 40 employees and 2 subsidiaries, and only NUMEMPLOYEES is
		   ' bound to an expression yielding 45. After this line fd has 45 employees and still 2
		   ' subsidiaries.
		   If NUMSUBSIDIARIES.Expression IsNot Nothing Then fd.NUMSUBSIDIARIES = NUMSUBSIDIARIES.Get(context)
		   ' The address parts are assigned one by one with no grouping. Binding only ADDRESS_CITY
		   ' changes the city and leaves the other address parts on fd untouched. More address
		   ' fields appear further down: ADDRESS_CART, ADDRESS_DPC, ADDRESS_LOT,
		   ' ADDRESS_STARTDATE, ADDRESS_ENDDATE and ADDRESS_DONOTMAILREASONCODEID.
		   If ADDRESS_ADDRESSTYPECODEID.Expression IsNot Nothing Then fd.ADDRESS_ADDRESSTYPECODEID = ADDRESS_ADDRESSTYPECODEID.Get(context)
		   ' The country and the state are stored independently. Binding a new ADDRESS_COUNTRYID
		   ' while leaving ADDRESS_STATEID unbound keeps the earlier state ID on fd, and nothing
		   ' here checks that the state belongs to the country.
		   If ADDRESS_COUNTRYID.Expression IsNot Nothing Then fd.ADDRESS_COUNTRYID = ADDRESS_COUNTRYID.Get(context)
		   ' The address block is taken as one string. This method does not split it into lines or
		   ' parse it.
		   If ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing Then fd.ADDRESS_ADDRESSBLOCK = ADDRESS_ADDRESSBLOCK.Get(context)
		   If ADDRESS_CITY.Expression IsNot Nothing Then fd.ADDRESS_CITY = ADDRESS_CITY.Get(context)
		   ' The state is stored by ID as a nullable Guid, whereas the city on the line above is
		   ' free text.
		   If ADDRESS_STATEID.Expression IsNot Nothing Then fd.ADDRESS_STATEID = ADDRESS_STATEID.Get(context)
		   ' The postcode is a string, so leading zeros or letters in the bound value survive
		   ' unchanged. No formatting is applied.
		   If ADDRESS_POSTCODE.Expression IsNot Nothing Then fd.ADDRESS_POSTCODE = ADDRESS_POSTCODE.Get(context)
		   ' This flag is a nullable Boolean, so it has three states: True, False, and Nothing
		   ' when a bound expression yields no value. The reason code for it is assigned
		   ' separately further down, and nothing in this method ties the two together.
		   If ADDRESS_DONOTMAIL.Expression IsNot Nothing Then fd.ADDRESS_DONOTMAIL = ADDRESS_DONOTMAIL.Get(context)
		   ' The county code is independent of the state and country IDs above. Each one is
		   ' written only when its own argument is bound.
		   If ADDRESS_COUNTYCODEID.Expression IsNot Nothing Then fd.ADDRESS_COUNTYCODEID = ADDRESS_COUNTYCODEID.Get(context)
		   ' ADDRESS_OMITFROMVALIDATION is a nullable Boolean. A bound True, False or Nothing is
		   ' stored as that exact state, and an unbound argument keeps whatever fd already had.
		   If ADDRESS_OMITFROMVALIDATION.Expression IsNot Nothing Then fd.ADDRESS_OMITFROMVALIDATION = ADDRESS_OMITFROMVALIDATION.Get(context)
		   ' The congressional, state house, state senate and local precinct district codes are
		   ' four separate nullable Guids. Binding one of them leaves the other three untouched.
		   If ADDRESS_CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then fd.ADDRESS_CONGRESSIONALDISTRICTCODEID = ADDRESS_CONGRESSIONALDISTRICTCODEID.Get(context)
		   If ADDRESS_STATEHOUSEDISTRICTCODEID.Expression IsNot Nothing Then fd.ADDRESS_STATEHOUSEDISTRICTCODEID = ADDRESS_STATEHOUSEDISTRICTCODEID.Get(context)
		   If ADDRESS_STATESENATEDISTRICTCODEID.Expression IsNot Nothing Then fd.ADDRESS_STATESENATEDISTRICTCODEID = ADDRESS_STATESENATEDISTRICTCODEID.Get(context)
		   If ADDRESS_LOCALPRECINCTCODEID.Expression IsNot Nothing Then fd.ADDRESS_LOCALPRECINCTCODEID = ADDRESS_LOCALPRECINCTCODEID.Get(context)
		   ' The information source code is stored as a nullable Guid with no lookup or check in
		   ' this method.
		   If ADDRESS_INFOSOURCECODEID.Expression IsNot Nothing Then fd.ADDRESS_INFOSOURCECODEID = ADDRESS_INFOSOURCECODEID.Get(context)
		   If ADDRESS_REGIONCODEID.Expression IsNot Nothing Then fd.ADDRESS_REGIONCODEID = ADDRESS_REGIONCODEID.Get(context)
		   ' The last validation attempt date and the validation message come from separate
		   ' arguments. Binding a new date without binding ADDRESS_VALIDATIONMESSAGE keeps the old
		   ' message on fd, so the two can describe different attempts.
		   If ADDRESS_LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then fd.ADDRESS_LASTVALIDATIONATTEMPTDATE = ADDRESS_LASTVALIDATIONATTEMPTDATE.Get(context)
		   If ADDRESS_VALIDATIONMESSAGE.Expression IsNot Nothing Then fd.ADDRESS_VALIDATIONMESSAGE = ADDRESS_VALIDATIONMESSAGE.Get(context)
		   ' ADDRESS_CERTIFICATIONDATA is a nullable Integer. It is copied as a number, and this
		   ' method gives no meaning to particular values.
		   If ADDRESS_CERTIFICATIONDATA.Expression IsNot Nothing Then fd.ADDRESS_CERTIFICATIONDATA = ADDRESS_CERTIFICATIONDATA.Get(context)
		   ' The e-mail type and the address itself come from separate arguments. Binding one does
		   ' not set or clear the other.
		   If EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then fd.EMAILADDRESS_EMAILADDRESSTYPECODEID = EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
		   ' The e-mail address is stored as a string. This method does not check its format.
		   If EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then fd.EMAILADDRESS_EMAILADDRESS = EMAILADDRESS_EMAILADDRESS.Get(context)
		   ' CUSTOMIDENTIFIER is a free-form string copied as is. This method does not enforce any
		   ' uniqueness on it.
		   If CUSTOMIDENTIFIER.Expression IsNot Nothing Then fd.CUSTOMIDENTIFIER = CUSTOMIDENTIFIER.Get(context)
		   ' SEQUENCE is read from its argument and is not computed or incremented here. If
		   ' several rows bind the same value, each stores that same number.
		   If SEQUENCE.Expression IsNot Nothing Then fd.SEQUENCE = SEQUENCE.Get(context)
		   ' ADDRESS_CART, ADDRESS_DPC and ADDRESS_LOT belong to the constituent's address even
		   ' though they sit after the e-mail and identifier fields. Each is a string written only
		   ' when its own argument is bound.
		   If ADDRESS_CART.Expression IsNot Nothing Then fd.ADDRESS_CART = ADDRESS_CART.Get(context)
		   If ADDRESS_DPC.Expression IsNot Nothing Then fd.ADDRESS_DPC = ADDRESS_DPC.Get(context)
		   If ADDRESS_LOT.Expression IsNot Nothing Then fd.ADDRESS_LOT = ADDRESS_LOT.Get(context)
		   ' ADDRESS_STARTDATE and ADDRESS_ENDDATE are MonthDay values, which differ from the
		   ' FuzzyDate and nullable Date types used elsewhere. This method does not compare the
		   ' two.
		   If ADDRESS_STARTDATE.Expression IsNot Nothing Then fd.ADDRESS_STARTDATE = ADDRESS_STARTDATE.Get(context)
		   ' A bound end date is stored even if it comes before the start date. No ordering check
		   ' happens here.
		   If ADDRESS_ENDDATE.Expression IsNot Nothing Then fd.ADDRESS_ENDDATE = ADDRESS_ENDDATE.Get(context)
		   ' Each name format is described by a type code ID and a function ID, and the two are
		   ' assigned separately. Binding only PRIMARYADDRESSEE_NAMEFORMATTYPECODEID keeps
		   ' whatever function ID fd already held.
		   If PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = PRIMARYADDRESSEE_NAMEFORMATTYPECODEID.Get(context)
		   If PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Expression IsNot Nothing Then fd.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID.Get(context)
		   ' The salutation pair works like the addressee pair above it. These are separate
		   ' properties, and binding the addressee arguments does not change them.
		   If PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYSALUTATION_NAMEFORMATTYPECODEID = PRIMARYSALUTATION_NAMEFORMATTYPECODEID.Get(context)
		   If PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Expression IsNot Nothing Then fd.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = PRIMARYSALUTATION_NAMEFORMATFUNCTIONID.Get(context)
		   ' ISDECEASED and DECEASEDDATE are independent assignments. Setting the flag does not
		   ' set or clear the date, and a date can be written while the flag is left as it was.
		   If ISDECEASED.Expression IsNot Nothing Then fd.ISDECEASED = ISDECEASED.Get(context)
		   ' DECEASEDDATE is a FuzzyDate, the same type as BIRTHDATE. This method does not compare
		   ' the two dates.
		   If DECEASEDDATE.Expression IsNot Nothing Then fd.DECEASEDDATE = DECEASEDDATE.Get(context)
		   ' The education history fields are split between this block and a second block further
		   ' down. Every one of them is copied only when its own argument is bound.
		   If EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID.Get(context)
		   ' EDUCATIONALHISTORY_ISPRIMARYRECORD is a nullable Boolean, so True, False and Nothing
		   ' are each stored as given when the argument is bound.
		   If EDUCATIONALHISTORY_ISPRIMARYRECORD.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_ISPRIMARYRECORD = EDUCATIONALHISTORY_ISPRIMARYRECORD.Get(context)
		   ' The constituency status is an enum nested in the form data type. As with GENDERCODE,
		   ' a bound expression yielding Nothing gives the enum's zero value rather than an empty
		   ' field.
		   If EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE.Get(context)
		   ' EDUCATIONALHISTORY_CLASSOF is a nullable Integer.
		   ' EDUCATIONALHISTORY_PREFERREDCLASSYEAR further down is a separate property, and
		   ' setting one does not fill in the other.
		   If EDUCATIONALHISTORY_CLASSOF.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_CLASSOF = EDUCATIONALHISTORY_CLASSOF.Get(context)
		   ' The degree code ID here is independent of EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID
		   ' further down. Both can be set together, and neither clears the other.
		   If EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID.Get(context)
		   ' The start date is a FuzzyDate. It is not compared with
		   ' EDUCATIONALHISTORY_DATEGRADUATED or EDUCATIONALHISTORY_DATELEFT, which are assigned
		   ' later.
		   If EDUCATIONALHISTORY_STARTDATE.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_STARTDATE = EDUCATIONALHISTORY_STARTDATE.Get(context)
		   ' SPOUSEID and the SPOUSE_ name fields are copied exactly as given. Nothing in this
		   ' method derives one from the other, and binding an ID does not clear names already on
		   ' fd.
		   If SPOUSEID.Expression IsNot Nothing Then fd.SPOUSEID = SPOUSEID.Get(context)
		   ' The relationship type and the reciprocal type are separate nullable Guids. Binding
		   ' only one of them leaves the other as it was on fd.
		   If SPOUSE_RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.SPOUSE_RELATIONSHIPTYPECODEID = SPOUSE_RELATIONSHIPTYPECODEID.Get(context)
		   If SPOUSE_RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.SPOUSE_RECIPROCALTYPECODEID = SPOUSE_RECIPROCALTYPECODEID.Get(context)
		   ' The spouse name parts mirror the constituent's own name fields but write different
		   ' properties. Binding SPOUSE_KEYNAME does not affect KEYNAME.
		   If SPOUSE_KEYNAME.Expression IsNot Nothing Then fd.SPOUSE_KEYNAME = SPOUSE_KEYNAME.Get(context)
		   If SPOUSE_FIRSTNAME.Expression IsNot Nothing Then fd.SPOUSE_FIRSTNAME = SPOUSE_FIRSTNAME.Get(context)
		   If SPOUSE_MIDDLENAME.Expression IsNot Nothing Then fd.SPOUSE_MIDDLENAME = SPOUSE_MIDDLENAME.Get(context)
		   If SPOUSE_MAIDENNAME.Expression IsNot Nothing Then fd.SPOUSE_MAIDENNAME = SPOUSE_MAIDENNAME.Get(context)
		   If SPOUSE_NICKNAME.Expression IsNot Nothing Then fd.SPOUSE_NICKNAME = SPOUSE_NICKNAME.Get(context)
		   ' The spouse title and suffix codes are nullable Guids, stored with no lookup in this
		   ' method.
		   If SPOUSE_TITLECODEID.Expression IsNot Nothing Then fd.SPOUSE_TITLECODEID = SPOUSE_TITLECODEID.Get(context)
		   If SPOUSE_SUFFIXCODEID.Expression IsNot Nothing Then fd.SPOUSE_SUFFIXCODEID = SPOUSE_SUFFIXCODEID.Get(context)
		   ' SPOUSE_GENDERCODE has its own enum type, separate from the one used for GENDERCODE. A
		   ' bound Nothing gives that enum's zero value.
		   If SPOUSE_GENDERCODE.Expression IsNot Nothing Then fd.SPOUSE_GENDERCODE = SPOUSE_GENDERCODE.Get(context)
		   ' The spouse birth date is a FuzzyDate copied unchanged, independent of the
		   ' constituent's BIRTHDATE.
		   If SPOUSE_BIRTHDATE.Expression IsNot Nothing Then fd.SPOUSE_BIRTHDATE = SPOUSE_BIRTHDATE.Get(context)
		   ' The spouse e-mail type and address are separate from the constituent's EMAILADDRESS_
		   ' fields. Binding these two does not change the constituent's e-mail.
		   If SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then fd.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
		   If SPOUSE_EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then fd.SPOUSE_EMAILADDRESS_EMAILADDRESS = SPOUSE_EMAILADDRESS_EMAILADDRESS.Get(context)
		   ' The three SPOUSE_COPY_ flags are nullable, so Nothing is a distinct value from False
		   ' once the argument is bound. This method only stores the flags and does not copy any
		   ' address, phone or e-mail itself.
		   If SPOUSE_COPY_ADDRESS.Expression IsNot Nothing Then fd.SPOUSE_COPY_ADDRESS = SPOUSE_COPY_ADDRESS.Get(context)
		   ' For example, binding SPOUSE_COPY_PHONENUMBER to False while leaving
		   ' SPOUSE_COPY_ADDRESS unbound sets only the phone flag to False. The address flag keeps
		   ' its old value, whether that was True, False or Nothing.
		   If SPOUSE_COPY_PHONENUMBER.Expression IsNot Nothing Then fd.SPOUSE_COPY_PHONENUMBER = SPOUSE_COPY_PHONENUMBER.Get(context)
		   If SPOUSE_COPY_EMAILADDRESS.Expression IsNot Nothing Then fd.SPOUSE_COPY_EMAILADDRESS = SPOUSE_COPY_EMAILADDRESS.Get(context)
		   ' The primary business fields, including its own phone, e-mail and address, are
		   ' separate from the constituent's fields of the same kind above. Binding one set never
		   ' changes the other.
		   If PRIMARYBUSINESSID.Expression IsNot Nothing Then fd.PRIMARYBUSINESSID = PRIMARYBUSINESSID.Get(context)
		   ' The business relationship type and reciprocal type are assigned separately, just like
		   ' the spouse pair above.
		   If PRIMARYBUSINESS_RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = PRIMARYBUSINESS_RELATIONSHIPTYPECODEID.Get(context)
		   If PRIMARYBUSINESS_RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_RECIPROCALTYPECODEID = PRIMARYBUSINESS_RECIPROCALTYPECODEID.Get(context)
		   ' PRIMARYBUSINESS_KEYNAME is a string stored independently of PRIMARYBUSINESSID.
		   ' Binding a business ID does not fill in or clear this name.
		   If PRIMARYBUSINESS_KEYNAME.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_KEYNAME = PRIMARYBUSINESS_KEYNAME.Get(context)
		   ' The business phone type and phone number come from separate arguments. The
		   ' constituent itself has no phone field in this class, so these are the only phone
		   ' values written here.
		   If PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_PHONE_PHONETYPECODEID = PRIMARYBUSINESS_PHONE_PHONETYPECODEID.Get(context)
		   If PRIMARYBUSINESS_PHONE_NUMBER.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_PHONE_NUMBER = PRIMARYBUSINESS_PHONE_NUMBER.Get(context)
		   ' The business e-mail fields are separate from both the constituent's and the spouse's
		   ' e-mail fields.
		   If PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
		   If PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS.Get(context)
		   ' The business address has fewer parts than the constituent's address. There are no
		   ' county, district, validation or start and end date fields for it in this class, only
		   ' type, country, block, city, state, postcode, CART, DPC, LOT and the do-not-mail pair.
		   If PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID.Get(context)
		   ' As with the constituent's address, the business country and state IDs are not checked
		   ' against each other here.
		   If PRIMARYBUSINESS_ADDRESS_COUNTRYID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_COUNTRYID = PRIMARYBUSINESS_ADDRESS_COUNTRYID.Get(context)
		   If PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK.Get(context)
		   If PRIMARYBUSINESS_ADDRESS_CITY.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_CITY = PRIMARYBUSINESS_ADDRESS_CITY.Get(context)
		   If PRIMARYBUSINESS_ADDRESS_STATEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_STATEID = PRIMARYBUSINESS_ADDRESS_STATEID.Get(context)
		   If PRIMARYBUSINESS_ADDRESS_POSTCODE.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_POSTCODE = PRIMARYBUSINESS_ADDRESS_POSTCODE.Get(context)
		   ' PRIMARYBUSINESS_ADDRESS_CART, PRIMARYBUSINESS_ADDRESS_DPC and
		   ' PRIMARYBUSINESS_ADDRESS_LOT are strings copied as given, independent of the
		   ' constituent's ADDRESS_CART, ADDRESS_DPC and ADDRESS_LOT.
		   If PRIMARYBUSINESS_ADDRESS_CART.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_CART = PRIMARYBUSINESS_ADDRESS_CART.Get(context)
		   If PRIMARYBUSINESS_ADDRESS_DPC.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_DPC = PRIMARYBUSINESS_ADDRESS_DPC.Get(context)
		   If PRIMARYBUSINESS_ADDRESS_LOT.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_LOT = PRIMARYBUSINESS_ADDRESS_LOT.Get(context)
		   ' The business do-not-mail flag is a nullable Boolean. Its reason code is assigned
		   ' further down, and neither assignment depends on the other.
		   If PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_DONOTMAIL = PRIMARYBUSINESS_ADDRESS_DONOTMAIL.Get(context)
		   If PRIMARYBUSINESS_INDUSTRYCODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_INDUSTRYCODEID = PRIMARYBUSINESS_INDUSTRYCODEID.Get(context)
		   ' The business counts follow the same rule as the constituent's counts. A bound 0
		   ' stores 0, a bound Nothing stores no value, and an unbound argument keeps the earlier
		   ' number. They are never copied from NUMEMPLOYEES or NUMSUBSIDIARIES.
		   If PRIMARYBUSINESS_NUMEMPLOYEES.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_NUMEMPLOYEES = PRIMARYBUSINESS_NUMEMPLOYEES.Get(context)
		   If PRIMARYBUSINESS_NUMSUBSIDIARIES.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_NUMSUBSIDIARIES = PRIMARYBUSINESS_NUMSUBSIDIARIES.Get(context)
		   If PRIMARYBUSINESS_WEBADDRESS.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_WEBADDRESS = PRIMARYBUSINESS_WEBADDRESS.Get(context)
		   ' PRIMARYBUSINESS_PARENTCORPID is independent of the constituent's PARENTCORPID above.
		   If PRIMARYBUSINESS_PARENTCORPID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_PARENTCORPID = PRIMARYBUSINESS_PARENTCORPID.Get(context)
		   ' The security attribute ID is a nullable Guid copied with no lookup. An unbound
		   ' argument keeps the attribute already on fd.
		   If CONSTIT_SECURITY_ATTRIBUTEID.Expression IsNot Nothing Then fd.CONSTIT_SECURITY_ATTRIBUTEID = CONSTIT_SECURITY_ATTRIBUTEID.Get(context)
		   ' The three group fields are independent of ISORGANIZATION and of each other. Each is
		   ' written only when its own argument is bound.
		   If GROUPTYPEID.Expression IsNot Nothing Then fd.GROUPTYPEID = GROUPTYPEID.Get(context)
		   ' GROUPSTARTDATE is a nullable Date rather than a FuzzyDate, so a bound value is a full
		   ' date or Nothing.
		   If GROUPSTARTDATE.Expression IsNot Nothing Then fd.GROUPSTARTDATE = GROUPSTARTDATE.Get(context)
		   ' The group description is a free-text string stored unchanged.
		   If GROUPDESCRIPTION.Expression IsNot Nothing Then fd.GROUPDESCRIPTION = GROUPDESCRIPTION.Get(context)
		   ' These two reason codes sit apart from the do-not-mail flags they accompany. Because
		   ' every assignment in this method is independent, that position has no effect on the
		   ' result.
		   If ADDRESS_DONOTMAILREASONCODEID.Expression IsNot Nothing Then fd.ADDRESS_DONOTMAILREASONCODEID = ADDRESS_DONOTMAILREASONCODEID.Get(context)
		   ' This reason code accompanies the business do-not-mail flag assigned earlier. Binding
		   ' the reason without the flag changes only the reason.
		   If PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID = PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID.Get(context)
		   ' The second education block adds program, degree, award, source, date and level
		   ' details to the fields set earlier. Each one is still copied only when its own
		   ' argument is bound.
		   If EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID = EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID.Get(context)
		   If EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID = EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID.Get(context)
		   ' EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID and
		   ' EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID, assigned earlier, are separate
		   ' properties. Binding one does not clear the other.
		   If EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID = EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID.Get(context)
		   If EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID = EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID.Get(context)
		   ' For example, binding EDUCATIONALHISTORY_PREFERREDCLASSYEAR to 2005 while leaving
		   ' EDUCATIONALHISTORY_CLASSOF unbound stores 2005 here and keeps the class-of year fd
		   ' already had.
		   If EDUCATIONALHISTORY_PREFERREDCLASSYEAR.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_PREFERREDCLASSYEAR = EDUCATIONALHISTORY_PREFERREDCLASSYEAR.Get(context)
		   If EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID = EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID.Get(context)
		   ' The source date is a FuzzyDate and is stored independently of the source code on the
		   ' line above.
		   If EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.Get(context)
		   ' The comment is a free-text string copied unchanged.
		   If EDUCATIONALHISTORY_COMMENT.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_COMMENT = EDUCATIONALHISTORY_COMMENT.Get(context)
		   ' EDUCATIONALHISTORY_DATEGRADUATED and EDUCATIONALHISTORY_DATELEFT are both FuzzyDate
		   ' values, and this method does not compare them with each other or with the start date.
		   If EDUCATIONALHISTORY_DATEGRADUATED.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_DATEGRADUATED = EDUCATIONALHISTORY_DATEGRADUATED.Get(context)
		   If EDUCATIONALHISTORY_DATELEFT.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_DATELEFT = EDUCATIONALHISTORY_DATELEFT.Get(context)
		   ' The level and reason codes are nullable Guids, each written only when its own
		   ' argument is bound.
		   If EDUCATIONALHISTORY_LEVELCODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_LEVELCODEID = EDUCATIONALHISTORY_LEVELCODEID.Get(context)
		   If EDUCATIONALHISTORY_REASONCODEID.Expression IsNot Nothing Then fd.EDUCATIONALHISTORY_REASONCODEID = EDUCATIONALHISTORY_REASONCODEID.Get(context)
		   ' PRIMARYBUSINESS_ISPRIMARYORGANIZATION and ISPRIMARYORGANIZATION are separate
		   ' properties fed by separate arguments. Binding one never sets the other.
		   If PRIMARYBUSINESS_ISPRIMARYORGANIZATION.Expression IsNot Nothing Then fd.PRIMARYBUSINESS_ISPRIMARYORGANIZATION = PRIMARYBUSINESS_ISPRIMARYORGANIZATION.Get(context)
		   ' ISPRIMARYORGANIZATION is a nullable Boolean, so a bound Nothing is stored as no value
		   ' rather than False.
		   If ISPRIMARYORGANIZATION.Expression IsNot Nothing Then fd.ISPRIMARYORGANIZATION = ISPRIMARYORGANIZATION.Get(context)
		   ' The site ID is copied like every other field. When the argument is left unbound, the
		   ' site already on fd is kept.
		   If CONSTITUENT_SITEID.Expression IsNot Nothing Then fd.CONSTITUENT_SITEID = CONSTITUENT_SITEID.Get(context)

		End Sub

		''' <exclude/>
		Public Property ISORGANIZATION As System.Activities.InArgument(Of ConstituentBatchRowEditForm7Data.ISORGANIZATIONVALUES)

		''' <exclude/>
		Public Property KEYNAME As System.Activities.InArgument(Of String)

		''' <exclude/>
		Public Property FIRSTNAME As System.Activities.InArgument(Of String)

		''' <exclude/>
		Public Property MIDDLENAME As System.Activities.InArgument(Of String)

		''' <exclude/>
		Public Property MAIDENNAME As System.Activities.InArgument(Of String)

		''' <exclude/>
		Public Property NICKNAME As System.Activities.InArgument(Of String)

		''' <exclude/>
		Public Property TITLECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property SUFFIXCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property BIRTHDATE As System.Activities.InArgument(Of FuzzyDate)

		''' <exclude/>
		Public Property GENDERCODE As System.Activities.InArgument(Of ConstituentBatchRowEditForm7Data.GENDERCODEVALUES)

		''' <exclude/>
		Public Property WEBADDRESS As System.Activities.InArgument(Of String)

		''' <exclude/>
		Public Property INDUSTRYCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property PARENTCORPID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property NUMEMPLOYEES As System.Activities.InArgument(Of System.Nullable(Of Integer))

		''' <exclude/>
		Public Property NUMSUBSIDIARIES As System.Activities.InArgument(Of System.Nullable(Of Integer))

		''' <exclude/>
		Public Property ADDRESS_ADDRESSTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property ADDRESS_COUNTRYID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property ADDRESS_ADDRESSBLOCK As System.Activities.InArgument(Of String)

		''' <exclude/>
		Public Property ADDRESS_CITY As System.Activities.InArgument(Of String)

		''' <exclude/>
		Public Property ADDRESS_STATEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property ADDRESS_POSTCODE As System.Activities.InArgument(Of String)

		''' <exclude/>
		Public Property ADDRESS_DONOTMAIL As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		''' <exclude/>
		Public Property ADDRESS_COUNTYCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property ADDRESS_OMITFROMVALIDATION As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		''' <exclude/>
		Public Property ADDRESS_CONGRESSIONALDISTRICTCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property ADDRESS_STATEHOUSEDISTRICTCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property ADDRESS_STATESENATEDISTRICTCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property ADDRESS_LOCALPRECINCTCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property ADDRESS_INFOSOURCECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property ADDRESS_REGIONCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property ADDRESS_LASTVALIDATIONATTEMPTDATE As System.Activities.InArgument(Of System.Nullable(Of Date))

		''' <exclude/>
		Public Property ADDRESS_VALIDATIONMESSAGE As System.Activities.InArgument(Of String)

		''' <exclude/>
		Public Property ADDRESS_CERTIFICATIONDATA As System.Activities.InArgument(Of System.Nullable(Of Integer))

		''' <exclude/>
		Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property EMAILADDRESS_EMAILADDRESS As System.Activities.InArgument(Of String)

		''' <exclude/>
		Public Property CUSTOMIDENTIFIER As System.Activities.InArgument(Of String)

		''' <exclude/>
		Public Property SEQUENCE As System.Activities.InArgument(Of System.Nullable(Of Integer))

		''' <exclude/>
		Public Property ADDRESS_CART As System.Activities.InArgument(Of String)

		''' <exclude/>
		Public Property ADDRESS_DPC As System.Activities.InArgument(Of String)

		''' <exclude/>
		Public Property ADDRESS_LOT As System.Activities.InArgument(Of String)

		''' <exclude/>
		Public Property ADDRESS_STARTDATE As System.Activities.InArgument(Of MonthDay)

		''' <exclude/>
		Public Property ADDRESS_ENDDATE As System.Activities.InArgument(Of MonthDay)

		''' <exclude/>
		Public Property PRIMARYADDRESSEE_NAMEFORMATTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property PRIMARYSALUTATION_NAMEFORMATTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property PRIMARYSALUTATION_NAMEFORMATFUNCTIONID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property ISDECEASED As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		''' <exclude/>
		Public Property DECEASEDDATE As System.Activities.InArgument(Of FuzzyDate)

		''' <exclude/>
		Public Property EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property EDUCATIONALHISTORY_ISPRIMARYRECORD As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		''' <exclude/>
		Public Property EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE As System.Activities.InArgument(Of ConstituentBatchRowEditForm7Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)

		''' <exclude/>
		Public Property EDUCATIONALHISTORY_CLASSOF As System.Activities.InArgument(Of System.Nullable(Of Integer))

		''' <exclude/>
		Public Property EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property EDUCATIONALHISTORY_STARTDATE As System.Activities.InArgument(Of FuzzyDate)

		''' <exclude/>
		Public Property SPOUSEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property SPOUSE_RELATIONSHIPTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property SPOUSE_RECIPROCALTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property SPOUSE_KEYNAME As System.Activities.InArgument(Of String)

		''' <exclude/>
		Public Property SPOUSE_FIRSTNAME As System.Activities.InArgument(Of String)

		''' <exclude/>
		Public Property SPOUSE_MIDDLENAME As System.Activities.InArgument(Of String)

		''' <exclude/>
		Public Property SPOUSE_MAIDENNAME As System.Activities.InArgument(Of String)

		''' <exclude/>
		Public Property SPOUSE_NICKNAME As System.Activities.InArgument(Of String)

		''' <exclude/>
		Public Property SPOUSE_TITLECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property SPOUSE_SUFFIXCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property SPOUSE_GENDERCODE As System.Activities.InArgument(Of ConstituentBatchRowEditForm7Data.SPOUSE_GENDERCODEVALUES)

		''' <exclude/>
		Public Property SPOUSE_BIRTHDATE As System.Activities.InArgument(Of FuzzyDate)

		''' <exclude/>
		Public Property SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property SPOUSE_EMAILADDRESS_EMAILADDRESS As System.Activities.InArgument(Of String)

		''' <exclude/>
		Public Property SPOUSE_COPY_ADDRESS As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		''' <exclude/>
		Public Property SPOUSE_COPY_PHONENUMBER As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		''' <exclude/>
		Public Property SPOUSE_COPY_EMAILADDRESS As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		''' <exclude/>
		Public Property PRIMARYBUSINESSID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property PRIMARYBUSINESS_RELATIONSHIPTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property PRIMARYBUSINESS_RECIPROCALTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property PRIMARYBUSINESS_KEYNAME As System.Activities.InArgument(Of String)

		''' <exclude/>
		Public Property PRIMARYBUSINESS_PHONE_PHONETYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property PRIMARYBUSINESS_PHONE_NUMBER As System.Activities.InArgument(Of String)

		''' <exclude/>
		Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS As System.Activities.InArgument(Of String)

		''' <exclude/>
		Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property PRIMARYBUSINESS_ADDRESS_COUNTRYID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK As System.Activities.InArgument(Of String)

		''' <exclude/>
		Public Property PRIMARYBUSINESS_ADDRESS_CITY As System.Activities.InArgument(Of String)

		''' <exclude/>
		Public Property PRIMARYBUSINESS_ADDRESS_STATEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property PRIMARYBUSINESS_ADDRESS_POSTCODE As System.Activities.InArgument(Of String)

		''' <exclude/>
		Public Property PRIMARYBUSINESS_ADDRESS_CART As System.Activities.InArgument(Of String)

		''' <exclude/>
		Public Property PRIMARYBUSINESS_ADDRESS_DPC As System.Activities.InArgument(Of String)

		''' <exclude/>
		Public Property PRIMARYBUSINESS_ADDRESS_LOT As System.Activities.InArgument(Of String)

		''' <exclude/>
		Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAIL As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		''' <exclude/>
		Public Property PRIMARYBUSINESS_INDUSTRYCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property PRIMARYBUSINESS_NUMEMPLOYEES As System.Activities.InArgument(Of System.Nullable(Of Integer))

		''' <exclude/>
		Public Property PRIMARYBUSINESS_NUMSUBSIDIARIES As System.Activities.InArgument(Of System.Nullable(Of Integer))

		''' <exclude/>
		Public Property PRIMARYBUSINESS_WEBADDRESS As System.Activities.InArgument(Of String)

		''' <exclude/>
		Public Property PRIMARYBUSINESS_PARENTCORPID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property CONSTIT_SECURITY_ATTRIBUTEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property GROUPTYPEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property GROUPSTARTDATE As System.Activities.InArgument(Of System.Nullable(Of Date))

		''' <exclude/>
		Public Property GROUPDESCRIPTION As System.Activities.InArgument(Of String)

		''' <exclude/>
		Public Property ADDRESS_DONOTMAILREASONCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property EDUCATIONALHISTORY_PREFERREDCLASSYEAR As System.Activities.InArgument(Of System.Nullable(Of Integer))

		''' <exclude/>
		Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE As System.Activities.InArgument(Of FuzzyDate)

		''' <exclude/>
		Public Property EDUCATIONALHISTORY_COMMENT As System.Activities.InArgument(Of String)

		''' <exclude/>
		Public Property EDUCATIONALHISTORY_DATEGRADUATED As System.Activities.InArgument(Of FuzzyDate)

		''' <exclude/>
		Public Property EDUCATIONALHISTORY_DATELEFT As System.Activities.InArgument(Of FuzzyDate)

		''' <exclude/>
		Public Property EDUCATIONALHISTORY_LEVELCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property EDUCATIONALHISTORY_REASONCODEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

		''' <exclude/>
		Public Property PRIMARYBUSINESS_ISPRIMARYORGANIZATION As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		''' <exclude/>
		Public Property ISPRIMARYORGANIZATION As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		''' <exclude/>
		Public Property CONSTITUENT_SITEID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

	End Class

End Namespace
