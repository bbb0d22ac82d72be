Namespace AddForms.Constituent
	''' <summary>
	''' Holds one constituent-update batch row for the commit add form and converts it to and from a
	''' DataFormItem. SetValues and BuildDataFormItemForSave use the same field-name literals. A
	''' field added to one and not the other will not round-trip. On loading, a name the lookup does
	''' not find leaves the field unchanged, with no error.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentUpdateBatchRowCommitAddFormData
	Inherits Eltelix.DorveTec.WebAPI.AddFormData
		''' <summary>
		''' The Nullable Booleans in this class start as False rather than Nothing. They are sent as
		''' False unless the caller sets them to Nothing. GIVESANONYMOUSLY, DECEASED,
		''' BUSINESS_DONOTMAIL and the four soft-credit EXISTS flags start the same way.
		''' </summary>
		Private _VALIDATEONLY As Nullable(Of Boolean) = CType(false, Nullable(Of Boolean))
		''' <summary>
		''' Individual is member 0 of CONSTITUENTTYPECODEVALUES, which is also that enum's default
		''' value.
		''' </summary>
		Private _CONSTITUENTTYPECODE As ConstituentUpdateBatchRowCommitAddFormData.CONSTITUENTTYPECODEVALUES = ConstituentUpdateBatchRowCommitAddFormData.CONSTITUENTTYPECODEVALUES.Individual
		''' <summary>
		''' Given a starting value because BuildDataFormItemForSave calls ToStorageString on this
		''' field with no check. A loaded Nothing or DBNull leaves this value in place. DECEASEDDATE
		''' and SPOUSE_BIRTHDATE start the same way.
		''' </summary>
		Private _BIRTHDATE As FuzzyDate = CType("00000000", FuzzyDate)
		''' <summary>
		''' The string fields of the main record have no initializer, so each stays Nothing until a
		''' caller sets it or a load finds it. SetValues stores whatever string the FIRSTNAME lookup
		''' hands back, with no trimming or length check. BuildDataFormItemForSave passes that same
		''' reference back out under the same literal.
		''' </summary>
		Private _FIRSTNAME As String
		''' <summary>
		''' Set to Unknown explicitly, but Unknown is member 0, so the field would hold the same
		''' value without the initializer. It is saved boxed as GENDERCODEVALUES and read back
		''' through the Byte local with an unchecked cast. A number stored by the caller that has no
		''' member still makes that trip unchanged.
		''' </summary>
		Private _GENDERCODE As ConstituentUpdateBatchRowCommitAddFormData.GENDERCODEVALUES = ConstituentUpdateBatchRowCommitAddFormData.GENDERCODEVALUES.Unknown
		Private _GIVESANONYMOUSLY As Nullable(Of Boolean) = CType(false, Nullable(Of Boolean))
		Private _KEYNAME As String
		''' <summary>
		''' LOOKUP_ID, KEYNAME and the name fields around it are read and written under fixed string
		''' literals. Renaming a property leaves those literals as they are. The name used inside
		''' the DataFormItem is therefore set by the strings in SetValues and
		''' BuildDataFormItemForSave, not by this declaration.
		''' </summary>
		Private _LOOKUP_ID As String
		Private _MAIDENNAME As String
		Private _MIDDLENAME As String
		Private _NICKNAME As String
		''' <summary>
		''' The code-id fields start as Nothing and are Guid? only on this side. On loading they are
		''' filled through a plain Guid local, so after a load that finds them they hold a value. A
		''' new object that is never loaded passes Nothing for each of them on save.
		''' </summary>
		Private _SUFFIXCODEID As Nullable(Of System.Guid)
		Private _TITLECODEID As Nullable(Of System.Guid)
		Private _WEBADDRESS As String
		''' <summary>
		''' The lists are public array fields, not properties. SetValues replaces a whole array when
		''' its list is present and leaves it alone when the list is absent. A list that was never
		''' loaded or set stays Nothing.
		''' </summary>
		Public ALTERNATELOOKUPIDS() As ConstituentUpdateBatchRowCommitAddFormData.ALTERNATELOOKUPIDS_DATAITEM
		''' <summary>
		''' Because this is a public array field, a caller can swap the whole array or single
		''' elements between load and save. BuildDataFormItemForSave reads the array as it stands at
		''' save time and converts each element with that element's own BuildDataFormItemForSave.
		''' </summary>
		Public SECURITYATTRIBUTES() As ConstituentUpdateBatchRowCommitAddFormData.SECURITYATTRIBUTES_DATAITEM
		''' <summary>
		''' DECEASED and DECEASEDDATE are separate fields, and nothing in this class ties one to the
		''' other. A date can be loaded or set while DECEASED stays False, and both are written on
		''' save whatever the other holds.
		''' </summary>
		Private _DECEASED As Nullable(Of Boolean) = CType(false, Nullable(Of Boolean))
		Private _DECEASEDDATE As FuzzyDate = CType("00000000", FuzzyDate)
		''' <summary>
		''' A single site Guid, kept apart from the CONSTITUENT_SITES array declared further down.
		''' The two are read and saved under different names, and nothing here keeps them in step.
		''' </summary>
		Private _CONSTITUENT_SITEID As Nullable(Of System.Guid)
		''' <summary>
		''' Elements are INTERESTS_DATAITEM objects, each with a code id and a note. The array is
		''' replaced as a whole on load and converted element by element on save, in the same way as
		''' the other list fields.
		''' </summary>
		Public INTERESTS() As ConstituentUpdateBatchRowCommitAddFormData.INTERESTS_DATAITEM
		Private _PROSPECTMANAGERFUNDRAISERID As Nullable(Of System.Guid)
		''' <summary>
		''' Each ADDRESSES_DATAITEM carries its own set of nullable fields, month-day dates and
		''' counts. Loading one address runs that item's full SetValues, so a cast failure inside
		''' any address ends the load of this whole object as well.
		''' </summary>
		Public ADDRESSES() As ConstituentUpdateBatchRowCommitAddFormData.ADDRESSES_DATAITEM
		''' <summary>
		''' Phone items hold month-day seasonal dates, HourMinute call times and Date? start and end
		''' dates. Each kind has its own conversion on load and on save.
		''' </summary>
		Public PHONES() As ConstituentUpdateBatchRowCommitAddFormData.PHONES_DATAITEM
		Public EMAILADDRESSES() As ConstituentUpdateBatchRowCommitAddFormData.EMAILADDRESSES_DATAITEM
		Public CONSTITUENCIES() As ConstituentUpdateBatchRowCommitAddFormData.CONSTITUENCIES_DATAITEM
		''' <summary>
		''' The three group fields have no initializer. GROUPTYPEID is loaded through the Guid local
		''' and GROUPSTARTDATE through the Nullable date local, so only the date can become Nothing
		''' again through a load.
		''' </summary>
		Private _GROUPTYPEID As Nullable(Of System.Guid)
		Private _GROUPDESCRIPTION As String
		Private _GROUPSTARTDATE As Nullable(Of Date)
		Private _ORG_INDUSTRYCODEID As Nullable(Of System.Guid)
		''' <summary>
		''' Starts at 0, not Nothing, so 0 is sent for a count the caller never set.
		''' ORG_NUMSUBSIDIARIES and the two BUSINESS_ counts begin the same way.
		''' </summary>
		Private _ORG_NUMEMPLOYEES As Nullable(Of Integer) = CType(0, Nullable(Of Integer))
		''' <summary>
		''' Starts at 0, the same as ORG_NUMEMPLOYEES. For example, a new object saves
		''' ORG_NUMSUBSIDIARIES as a boxed Integer 0, even for an Individual whose organization
		''' fields were never touched.
		''' </summary>
		Private _ORG_NUMSUBSIDIARIES As Nullable(Of Integer) = CType(0, Nullable(Of Integer))
		Private _ORG_PARENTCORPID As Nullable(Of System.Guid)
		Private _MARITALSTATUSCODEID As Nullable(Of System.Guid)
		''' <summary>
		''' SPOUSE_ID and the spouse fields that follow are plain, independent fields. A missing
		''' SPOUSE_ID in a loaded item does not clear the spouse names or dates, and a set SPOUSE_ID
		''' does not fill them.
		''' </summary>
		Private _SPOUSE_ID As Nullable(Of System.Guid)
		Private _SPOUSE_TITLECODEID As Nullable(Of System.Guid)
		Private _SPOUSE_FIRSTNAME As String
		Private _SPOUSE_NICKNAME As String
		Private _SPOUSE_MIDDLENAME As String
		Private _SPOUSE_MAIDENNAME As String
		Private _SPOUSE_LASTNAME As String
		Private _SPOUSE_SUFFIXCODEID As Nullable(Of System.Guid)
		Private _SPOUSE_BIRTHDATE As FuzzyDate = CType("00000000", FuzzyDate)
		''' <summary>
		''' A separate enum from GENDERCODEVALUES that starts at Unknown (0). It is saved boxed as
		''' SPOUSE_GENDERCODEVALUES and read back through the Byte local.
		''' </summary>
		Private _SPOUSE_GENDERCODE As ConstituentUpdateBatchRowCommitAddFormData.SPOUSE_GENDERCODEVALUES = ConstituentUpdateBatchRowCommitAddFormData.SPOUSE_GENDERCODEVALUES.Unknown
		Private _SPOUSE_LOOKUPID As String
		Private _SPOUSE_RELATIONSHIPTYPECODEID As Nullable(Of System.Guid)
		Private _SPOUSE_RECIPROCALTYPECODEID As Nullable(Of System.Guid)
		''' <summary>
		''' The BUSINESS_ fields form a second address, phone, email and relationship block. Each is
		''' stored and sent on its own, and nothing in this class copies values between it and the
		''' ADDRESSES, PHONES or EMAILADDRESSES lists.
		''' </summary>
		Private _BUSINESS_ID As Nullable(Of System.Guid)
		Private _BUSINESS_ADDRESSBLOCK As String
		Private _BUSINESS_ADDRESSTYPECODEID As Nullable(Of System.Guid)
		Private _BUSINESS_CART As String
		Private _BUSINESS_CITY As String
		Private _BUSINESS_COUNTRYID As Nullable(Of System.Guid)
		''' <summary>
		''' Starts as False like the other flagged Booleans. BUSINESS_DONOTMAILREASONCODEID beside
		''' it is a Guid? that starts as Nothing, so a new object sends False for the flag and
		''' Nothing for the reason.
		''' </summary>
		Private _BUSINESS_DONOTMAIL As Nullable(Of Boolean) = CType(false, Nullable(Of Boolean))
		Private _BUSINESS_DONOTMAILREASONCODEID As Nullable(Of System.Guid)
		Private _BUSINESS_DPC As String
		Private _BUSINESS_EMAILADDRESS As String
		Private _BUSINESS_EMAILADDRESSTYPECODEID As Nullable(Of System.Guid)
		Private _BUSINESS_INDUSTRYCODEID As Nullable(Of System.Guid)
		Private _BUSINESS_LOOKUPID As String
		Private _BUSINESS_LOT As String
		Private _BUSINESS_NAME As String
		''' <summary>
		''' The two BUSINESS_ counts start at 0. A load replaces them only when the field value is
		''' neither Nothing nor DBNull.
		''' </summary>
		Private _BUSINESS_NUMEMPLOYEES As Nullable(Of Integer) = CType(0, Nullable(Of Integer))
		Private _BUSINESS_NUMSUBSIDIARIES As Nullable(Of Integer) = CType(0, Nullable(Of Integer))
		Private _BUSINESS_PARENTCORPID As Nullable(Of System.Guid)
		Private _BUSINESS_PHONENUMBER As String
		Private _BUSINESS_PHONE_COUNTRYID As Nullable(Of System.Guid)
		Private _BUSINESS_PHONETYPECODEID As Nullable(Of System.Guid)
		Private _BUSINESS_RELATIONSHIPTYPECODEID As Nullable(Of System.Guid)
		Private _BUSINESS_RECIPROCALTYPECODEID As Nullable(Of System.Guid)
		Private _BUSINESS_STATEID As Nullable(Of System.Guid)
		Private _BUSINESS_WEBADDRESS As String
		Private _BUSINESS_POSTCODE As String
		''' <summary>
		''' The four SIMPLELIST Guids are held apart from the RELATIONSHIPTYPECODEID and
		''' RECIPROCALTYPECODEID fields of the same prefix. Each is read and saved under its own
		''' literal, and nothing in this class copies one into another.
		''' </summary>
		Private _SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST As Nullable(Of System.Guid)
		Private _SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST As Nullable(Of System.Guid)
		Private _BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST As Nullable(Of System.Guid)
		Private _BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST As Nullable(Of System.Guid)
		''' <summary>
		''' Paired by name with BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR but not linked to it in code.
		''' The flag starts as False and the factor as 100, and both are written on save whatever
		''' the other holds.
		''' </summary>
		Private _BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As Nullable(Of Boolean) = CType(false, Nullable(Of Boolean))
		''' <summary>
		''' This is a plain Decimal, not a Nullable, so it can never be Nothing.
		''' BuildDataFormItemForSave always sends it, and it is 100 unless changed. A loaded Nothing
		''' or DBNull keeps the current factor instead of clearing it. The other three match factors
		''' follow the same rule.
		''' </summary>
		Private _BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR As Decimal = 100D
		Private _BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As Nullable(Of Boolean) = CType(false, Nullable(Of Boolean))
		''' <summary>
		''' Same starting value of 100 as the primary factor. For example, a new object saves
		''' BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR as 100D, even though
		''' BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS is False.
		''' </summary>
		Private _BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR As Decimal = 100D
		Private _BUSINESS_PRIMARYRECOGNITIONTYPECODEID As Nullable(Of System.Guid)
		Private _BUSINESS_RECIPROCALRECOGNITIONTYPECODEID As Nullable(Of System.Guid)
		''' <summary>
		''' A Date? with no initializer. Unlike the FuzzyDate fields it is boxed as it stands on
		''' save, so an unset value is passed as Nothing rather than as a storage string.
		''' </summary>
		Private _BUSINESS_EMAILADDRESSSTARTDATE As Nullable(Of Date)
		''' <summary>
		''' The four spouse soft-credit fields mirror the four business ones: two Booleans starting
		''' as False and two Decimals starting at 100, each loaded and saved on its own.
		''' </summary>
		Private _SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As Nullable(Of Boolean) = CType(false, Nullable(Of Boolean))
		Private _SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR As Decimal = 100D
		Private _SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As Nullable(Of Boolean) = CType(false, Nullable(Of Boolean))
		Private _SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR As Decimal = 100D
		Private _SPOUSE_PRIMARYRECOGNITIONTYPECODEID As Nullable(Of System.Guid)
		Private _SPOUSE_RECIPROCALRECOGNITIONTYPECODEID As Nullable(Of System.Guid)
		''' <summary>
		''' Elements are CONSTITUENT_SITES_DATAITEM objects, each holding one SITEID. The array is
		''' loaded and saved like the other lists.
		''' </summary>
		Public CONSTITUENT_SITES() As ConstituentUpdateBatchRowCommitAddFormData.CONSTITUENT_SITES_DATAITEM
		''' <summary>
		''' A Guid? with no initializer. It is loaded and saved like the other Guid fields, and
		''' nothing in this class fills it from other fields.
		''' </summary>
		Private _BATCHOWNERID As Nullable(Of System.Guid)
		''' <summary>
		''' A separate item type from ALTERNATELOOKUPIDS even though both item classes have the same
		''' three fields, so one list's elements cannot be put into the other's array.
		''' </summary>
		Public SPOUSE_ALTERNATELOOKUPIDS() As ConstituentUpdateBatchRowCommitAddFormData.SPOUSE_ALTERNATELOOKUPIDS_DATAITEM
		''' <summary>
		''' The last field, and the last one read in SetValues and written in
		''' BuildDataFormItemForSave.
		''' </summary>
		Private _SPOUSE_IMPORTLOOKUPID As String
	''' <summary>
	''' The starting values come from the field initializers. CONSTITUENTTYPECODE is Individual, the
	''' gender codes are Unknown, the flagged Booleans are False, the counts are 0 and the match
	''' factors are 100. Everything else is Nothing.
	''' </summary>
	Public Sub New()
	' In Visual Basic, instance field initializers run right after this base call. The starting
	' values are therefore in place before any code that follows MyBase.New in a constructor.
	MyBase.new()
	End Sub

		''' <summary>
		''' Used when loading from a service reply. A missing reply, or a reply with no
		''' DataFormItem, leaves every field at its starting value instead of failing.
		''' </summary>
		Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request as Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
			MyBase.New()
			' AndAlso stops before DataFormItem is read when reply is Nothing, so a Nothing reply
			' cannot raise an exception here.
			If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
				' This runs after the field initializers, so values from the reply overwrite the
				' starting ones field by field. Fields the reply lacks keep their starting values.
				SetValues(reply.DataFormItem)
			End If
		End Sub

		''' <summary>
		''' A Nothing dfi gives an object with its starting values, because SetValues returns early.
		''' </summary>
		Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			MyBase.New()
			' dfi is passed on with no check here, because SetValues returns at once when it is
			' Nothing.
			SetValues(dfi)
		End Sub

		''' <summary>
		''' The item arrives as XML text and is loaded through SetValuesFromDataFormItem. Fields it
		''' does not contain keep their starting values.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.New()
			' This also runs after the field initializers, so only the fields the XML supplies
			' replace the starting values.
			SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		''' <summary>
		''' A plain pass-through with no check. Setting Nothing through this property is the only
		''' way the flag becomes Nothing, because SetValues stores a Boolean whenever its lookup
		''' succeeds.
		''' </summary>
		Public Property VALIDATEONLY As Nullable(Of Boolean)
			Get
				Return Me._VALIDATEONLY
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				Me._VALIDATEONLY = value
			End Set
		End Property
		''' <summary>
		''' Any number of the enum's underlying Integer type can be assigned here, including one
		''' with no member. It is saved as given. A number below 0 or above 255 will not fit the
		''' Byte local that SetValues uses to read it back.
		''' </summary>
		Public Property CONSTITUENTTYPECODE As ConstituentUpdateBatchRowCommitAddFormData.CONSTITUENTTYPECODEVALUES
			Get
				Return Me._CONSTITUENTTYPECODE
			End Get
			Set(ByVal value As ConstituentUpdateBatchRowCommitAddFormData.CONSTITUENTTYPECODEVALUES)
				Me._CONSTITUENTTYPECODE = value
			End Set
		End Property
		''' <summary>
		''' Any FuzzyDate can be assigned. BuildDataFormItemForSave calls ToStorageString on
		''' whatever this holds at save time.
		''' </summary>
		Public Property BIRTHDATE As FuzzyDate
			Get
				Return Me._BIRTHDATE
			End Get
			Set(ByVal value As FuzzyDate)
				Me._BIRTHDATE = value
			End Set
		End Property
		Public Property FIRSTNAME As String
			Get
				Return Me._FIRSTNAME
			End Get
			Set(ByVal value As String)
				Me._FIRSTNAME = value
			End Set
		End Property
		Public Property GENDERCODE As ConstituentUpdateBatchRowCommitAddFormData.GENDERCODEVALUES
			Get
				Return Me._GENDERCODE
			End Get
			Set(ByVal value As ConstituentUpdateBatchRowCommitAddFormData.GENDERCODEVALUES)
				Me._GENDERCODE = value
			End Set
		End Property
		Public Property GIVESANONYMOUSLY As Nullable(Of Boolean)
			Get
				Return Me._GIVESANONYMOUSLY
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				Me._GIVESANONYMOUSLY = value
			End Set
		End Property
		Public Property KEYNAME As String
			Get
				Return Me._KEYNAME
			End Get
			Set(ByVal value As String)
				Me._KEYNAME = value
			End Set
		End Property
		Public Property LOOKUP_ID As String
			Get
				Return Me._LOOKUP_ID
			End Get
			Set(ByVal value As String)
				Me._LOOKUP_ID = value
			End Set
		End Property
		Public Property MAIDENNAME As String
			Get
				Return Me._MAIDENNAME
			End Get
			Set(ByVal value As String)
				Me._MAIDENNAME = value
			End Set
		End Property
		Public Property MIDDLENAME As String
			Get
				Return Me._MIDDLENAME
			End Get
			Set(ByVal value As String)
				Me._MIDDLENAME = value
			End Set
		End Property
		Public Property NICKNAME As String
			Get
				Return Me._NICKNAME
			End Get
			Set(ByVal value As String)
				Me._NICKNAME = value
			End Set
		End Property
		Public Property SUFFIXCODEID As Nullable(Of System.Guid)
			Get
				Return Me._SUFFIXCODEID
			End Get
			Set(ByVal value As Nullable(Of System.Guid))
				Me._SUFFIXCODEID = value
			End Set
		End Property
		Public Property TITLECODEID As Nullable(Of System.Guid)
			Get
				Return Me._TITLECODEID
			End Get
			Set(ByVal value As Nullable(Of System.Guid))
				Me._TITLECODEID = value
			End Set
		End Property
		Public Property WEBADDRESS As String
			Get
				Return Me._WEBADDRESS
			End Get
			Set(ByVal value As String)
				Me._WEBADDRESS = value
			End Set
		End Property
		Public Property DECEASED As Nullable(Of Boolean)
			Get
				Return Me._DECEASED
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				Me._DECEASED = value
			End Set
		End Property
		Public Property DECEASEDDATE As FuzzyDate
			Get
				Return Me._DECEASEDDATE
			End Get
			Set(ByVal value As FuzzyDate)
				Me._DECEASEDDATE = value
			End Set
		End Property
		Public Property CONSTITUENT_SITEID As Nullable(Of System.Guid)
			Get
				Return Me._CONSTITUENT_SITEID
			End Get
			Set(ByVal value As Nullable(Of System.Guid))
				Me._CONSTITUENT_SITEID = value
			End Set
		End Property
		Public Property PROSPECTMANAGERFUNDRAISERID As Nullable(Of System.Guid)
			Get
				Return Me._PROSPECTMANAGERFUNDRAISERID
			End Get
			Set(ByVal value As Nullable(Of System.Guid))
				Me._PROSPECTMANAGERFUNDRAISERID = value
			End Set
		End Property
		Public Property GROUPTYPEID As Nullable(Of System.Guid)
			Get
				Return Me._GROUPTYPEID
			End Get
			Set(ByVal value As Nullable(Of System.Guid))
				Me._GROUPTYPEID = value
			End Set
		End Property
		Public Property GROUPDESCRIPTION As String
			Get
				Return Me._GROUPDESCRIPTION
			End Get
			Set(ByVal value As String)
				Me._GROUPDESCRIPTION = value
			End Set
		End Property
		Public Property GROUPSTARTDATE As Nullable(Of Date)
			Get
				Return Me._GROUPSTARTDATE
			End Get
			Set(ByVal value As Nullable(Of Date))
				Me._GROUPSTARTDATE = value
			End Set
		End Property
		Public Property ORG_INDUSTRYCODEID As Nullable(Of System.Guid)
			Get
				Return Me._ORG_INDUSTRYCODEID
			End Get
			Set(ByVal value As Nullable(Of System.Guid))
				Me._ORG_INDUSTRYCODEID = value
			End Set
		End Property
		''' <summary>
		''' Assigning Nothing here is the only way to make the save pass Nothing instead of the
		''' starting 0. A load can only replace the count with another value.
		''' </summary>
		Public Property ORG_NUMEMPLOYEES As Nullable(Of Integer)
			Get
				Return Me._ORG_NUMEMPLOYEES
			End Get
			Set(ByVal value As Nullable(Of Integer))
				Me._ORG_NUMEMPLOYEES = value
			End Set
		End Property
		Public Property ORG_NUMSUBSIDIARIES As Nullable(Of Integer)
			Get
				Return Me._ORG_NUMSUBSIDIARIES
			End Get
			Set(ByVal value As Nullable(Of Integer))
				Me._ORG_NUMSUBSIDIARIES = value
			End Set
		End Property
		Public Property ORG_PARENTCORPID As Nullable(Of System.Guid)
			Get
				Return Me._ORG_PARENTCORPID
			End Get
			Set(ByVal value As Nullable(Of System.Guid))
				Me._ORG_PARENTCORPID = value
			End Set
		End Property
		Public Property MARITALSTATUSCODEID As Nullable(Of System.Guid)
			Get
				Return Me._MARITALSTATUSCODEID
			End Get
			Set(ByVal value As Nullable(Of System.Guid))
				Me._MARITALSTATUSCODEID = value
			End Set
		End Property
		Public Property SPOUSE_ID As Nullable(Of System.Guid)
			Get
				Return Me._SPOUSE_ID
			End Get
			Set(ByVal value As Nullable(Of System.Guid))
				Me._SPOUSE_ID = value
			End Set
		End Property
		Public Property SPOUSE_TITLECODEID As Nullable(Of System.Guid)
			Get
				Return Me._SPOUSE_TITLECODEID
			End Get
			Set(ByVal value As Nullable(Of System.Guid))
				Me._SPOUSE_TITLECODEID = value
			End Set
		End Property
		Public Property SPOUSE_FIRSTNAME As String
			Get
				Return Me._SPOUSE_FIRSTNAME
			End Get
			Set(ByVal value As String)
				Me._SPOUSE_FIRSTNAME = value
			End Set
		End Property
		Public Property SPOUSE_NICKNAME As String
			Get
				Return Me._SPOUSE_NICKNAME
			End Get
			Set(ByVal value As String)
				Me._SPOUSE_NICKNAME = value
			End Set
		End Property
		Public Property SPOUSE_MIDDLENAME As String
			Get
				Return Me._SPOUSE_MIDDLENAME
			End Get
			Set(ByVal value As String)
				Me._SPOUSE_MIDDLENAME = value
			End Set
		End Property
		Public Property SPOUSE_MAIDENNAME As String
			Get
				Return Me._SPOUSE_MAIDENNAME
			End Get
			Set(ByVal value As String)
				Me._SPOUSE_MAIDENNAME = value
			End Set
		End Property
		Public Property SPOUSE_LASTNAME As String
			Get
				Return Me._SPOUSE_LASTNAME
			End Get
			Set(ByVal value As String)
				Me._SPOUSE_LASTNAME = value
			End Set
		End Property
		Public Property SPOUSE_SUFFIXCODEID As Nullable(Of System.Guid)
			Get
				Return Me._SPOUSE_SUFFIXCODEID
			End Get
			Set(ByVal value As Nullable(Of System.Guid))
				Me._SPOUSE_SUFFIXCODEID = value
			End Set
		End Property
		Public Property SPOUSE_BIRTHDATE As FuzzyDate
			Get
				Return Me._SPOUSE_BIRTHDATE
			End Get
			Set(ByVal value As FuzzyDate)
				Me._SPOUSE_BIRTHDATE = value
			End Set
		End Property
		Public Property SPOUSE_GENDERCODE As ConstituentUpdateBatchRowCommitAddFormData.SPOUSE_GENDERCODEVALUES
			Get
				Return Me._SPOUSE_GENDERCODE
			End Get
			Set(ByVal value As ConstituentUpdateBatchRowCommitAddFormData.SPOUSE_GENDERCODEVALUES)
				Me._SPOUSE_GENDERCODE = value
			End Set
		End Property
		Public Property SPOUSE_LOOKUPID As String
			Get
				Return Me._SPOUSE_LOOKUPID
			End Get
			Set(ByVal value As String)
				Me._SPOUSE_LOOKUPID = value
			End Set
		End Property
		Public Property SPOUSE_RELATIONSHIPTYPECODEID As Nullable(Of System.Guid)
			Get
				Return Me._SPOUSE_RELATIONSHIPTYPECODEID
			End Get
			Set(ByVal value As Nullable(Of System.Guid))
				Me._SPOUSE_RELATIONSHIPTYPECODEID = value
			End Set
		End Property
		Public Property SPOUSE_RECIPROCALTYPECODEID As Nullable(Of System.Guid)
			Get
				Return Me._SPOUSE_RECIPROCALTYPECODEID
			End Get
			Set(ByVal value As Nullable(Of System.Guid))
				Me._SPOUSE_RECIPROCALTYPECODEID = value
			End Set
		End Property
		Public Property BUSINESS_ID As Nullable(Of System.Guid)
			Get
				Return Me._BUSINESS_ID
			End Get
			Set(ByVal value As Nullable(Of System.Guid))
				Me._BUSINESS_ID = value
			End Set
		End Property
		Public Property BUSINESS_ADDRESSBLOCK As String
			Get
				Return Me._BUSINESS_ADDRESSBLOCK
			End Get
			Set(ByVal value As String)
				Me._BUSINESS_ADDRESSBLOCK = value
			End Set
		End Property
		Public Property BUSINESS_ADDRESSTYPECODEID As Nullable(Of System.Guid)
			Get
				Return Me._BUSINESS_ADDRESSTYPECODEID
			End Get
			Set(ByVal value As Nullable(Of System.Guid))
				Me._BUSINESS_ADDRESSTYPECODEID = value
			End Set
		End Property
		Public Property BUSINESS_CART As String
			Get
				Return Me._BUSINESS_CART
			End Get
			Set(ByVal value As String)
				Me._BUSINESS_CART = value
			End Set
		End Property
		Public Property BUSINESS_CITY As String
			Get
				Return Me._BUSINESS_CITY
			End Get
			Set(ByVal value As String)
				Me._BUSINESS_CITY = value
			End Set
		End Property
		Public Property BUSINESS_COUNTRYID As Nullable(Of System.Guid)
			Get
				Return Me._BUSINESS_COUNTRYID
			End Get
			Set(ByVal value As Nullable(Of System.Guid))
				Me._BUSINESS_COUNTRYID = value
			End Set
		End Property
		''' <summary>
		''' Stored independently of BUSINESS_DONOTMAILREASONCODEID. A reason can be set while this
		''' flag is False, and both are sent.
		''' </summary>
		Public Property BUSINESS_DONOTMAIL As Nullable(Of Boolean)
			Get
				Return Me._BUSINESS_DONOTMAIL
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				Me._BUSINESS_DONOTMAIL = value
			End Set
		End Property
		Public Property BUSINESS_DONOTMAILREASONCODEID As Nullable(Of System.Guid)
			Get
				Return Me._BUSINESS_DONOTMAILREASONCODEID
			End Get
			Set(ByVal value As Nullable(Of System.Guid))
				Me._BUSINESS_DONOTMAILREASONCODEID = value
			End Set
		End Property
		Public Property BUSINESS_DPC As String
			Get
				Return Me._BUSINESS_DPC
			End Get
			Set(ByVal value As String)
				Me._BUSINESS_DPC = value
			End Set
		End Property
		Public Property BUSINESS_EMAILADDRESS As String
			Get
				Return Me._BUSINESS_EMAILADDRESS
			End Get
			Set(ByVal value As String)
				Me._BUSINESS_EMAILADDRESS = value
			End Set
		End Property
		Public Property BUSINESS_EMAILADDRESSTYPECODEID As Nullable(Of System.Guid)
			Get
				Return Me._BUSINESS_EMAILADDRESSTYPECODEID
			End Get
			Set(ByVal value As Nullable(Of System.Guid))
				Me._BUSINESS_EMAILADDRESSTYPECODEID = value
			End Set
		End Property
		Public Property BUSINESS_INDUSTRYCODEID As Nullable(Of System.Guid)
			Get
				Return Me._BUSINESS_INDUSTRYCODEID
			End Get
			Set(ByVal value As Nullable(Of System.Guid))
				Me._BUSINESS_INDUSTRYCODEID = value
			End Set
		End Property
		Public Property BUSINESS_LOOKUPID As String
			Get
				Return Me._BUSINESS_LOOKUPID
			End Get
			Set(ByVal value As String)
				Me._BUSINESS_LOOKUPID = value
			End Set
		End Property
		Public Property BUSINESS_LOT As String
			Get
				Return Me._BUSINESS_LOT
			End Get
			Set(ByVal value As String)
				Me._BUSINESS_LOT = value
			End Set
		End Property
		Public Property BUSINESS_NAME As String
			Get
				Return Me._BUSINESS_NAME
			End Get
			Set(ByVal value As String)
				Me._BUSINESS_NAME = value
			End Set
		End Property
		Public Property BUSINESS_NUMEMPLOYEES As Nullable(Of Integer)
			Get
				Return Me._BUSINESS_NUMEMPLOYEES
			End Get
			Set(ByVal value As Nullable(Of Integer))
				Me._BUSINESS_NUMEMPLOYEES = value
			End Set
		End Property
		Public Property BUSINESS_NUMSUBSIDIARIES As Nullable(Of Integer)
			Get
				Return Me._BUSINESS_NUMSUBSIDIARIES
			End Get
			Set(ByVal value As Nullable(Of Integer))
				Me._BUSINESS_NUMSUBSIDIARIES = value
			End Set
		End Property
		Public Property BUSINESS_PARENTCORPID As Nullable(Of System.Guid)
			Get
				Return Me._BUSINESS_PARENTCORPID
			End Get
			Set(ByVal value As Nullable(Of System.Guid))
				Me._BUSINESS_PARENTCORPID = value
			End Set
		End Property
		Public Property BUSINESS_PHONENUMBER As String
			Get
				Return Me._BUSINESS_PHONENUMBER
			End Get
			Set(ByVal value As String)
				Me._BUSINESS_PHONENUMBER = value
			End Set
		End Property
		Public Property BUSINESS_PHONE_COUNTRYID As Nullable(Of System.Guid)
			Get
				Return Me._BUSINESS_PHONE_COUNTRYID
			End Get
			Set(ByVal value As Nullable(Of System.Guid))
				Me._BUSINESS_PHONE_COUNTRYID = value
			End Set
		End Property
		Public Property BUSINESS_PHONETYPECODEID As Nullable(Of System.Guid)
			Get
				Return Me._BUSINESS_PHONETYPECODEID
			End Get
			Set(ByVal value As Nullable(Of System.Guid))
				Me._BUSINESS_PHONETYPECODEID = value
			End Set
		End Property
		Public Property BUSINESS_RELATIONSHIPTYPECODEID As Nullable(Of System.Guid)
			Get
				Return Me._BUSINESS_RELATIONSHIPTYPECODEID
			End Get
			Set(ByVal value As Nullable(Of System.Guid))
				Me._BUSINESS_RELATIONSHIPTYPECODEID = value
			End Set
		End Property
		Public Property BUSINESS_RECIPROCALTYPECODEID As Nullable(Of System.Guid)
			Get
				Return Me._BUSINESS_RECIPROCALTYPECODEID
			End Get
			Set(ByVal value As Nullable(Of System.Guid))
				Me._BUSINESS_RECIPROCALTYPECODEID = value
			End Set
		End Property
		Public Property BUSINESS_STATEID As Nullable(Of System.Guid)
			Get
				Return Me._BUSINESS_STATEID
			End Get
			Set(ByVal value As Nullable(Of System.Guid))
				Me._BUSINESS_STATEID = value
			End Set
		End Property
		Public Property BUSINESS_WEBADDRESS As String
			Get
				Return Me._BUSINESS_WEBADDRESS
			End Get
			Set(ByVal value As String)
				Me._BUSINESS_WEBADDRESS = value
			End Set
		End Property
		Public Property BUSINESS_POSTCODE As String
			Get
				Return Me._BUSINESS_POSTCODE
			End Get
			Set(ByVal value As String)
				Me._BUSINESS_POSTCODE = value
			End Set
		End Property
		Public Property SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST As Nullable(Of System.Guid)
			Get
				Return Me._SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST
			End Get
			Set(ByVal value As Nullable(Of System.Guid))
				Me._SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST = value
			End Set
		End Property
		Public Property SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST As Nullable(Of System.Guid)
			Get
				Return Me._SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST
			End Get
			Set(ByVal value As Nullable(Of System.Guid))
				Me._SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST = value
			End Set
		End Property
		Public Property BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST As Nullable(Of System.Guid)
			Get
				Return Me._BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST
			End Get
			Set(ByVal value As Nullable(Of System.Guid))
				Me._BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST = value
			End Set
		End Property
		Public Property BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST As Nullable(Of System.Guid)
			Get
				Return Me._BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST
			End Get
			Set(ByVal value As Nullable(Of System.Guid))
				Me._BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST = value
			End Set
		End Property
		Public Property BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As Nullable(Of Boolean)
			Get
				Return Me._BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				Me._BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = value
			End Set
		End Property
		''' <summary>
		''' The setter has no range check. For example, 150D or -5D is stored and saved exactly as
		''' given.
		''' </summary>
		Public Property BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR As Decimal
			Get
				Return Me._BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR
			End Get
			Set(ByVal value As Decimal)
				Me._BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR = value
			End Set
		End Property
		Public Property BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As Nullable(Of Boolean)
			Get
				Return Me._BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				Me._BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = value
			End Set
		End Property
		Public Property BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR As Decimal
			Get
				Return Me._BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR
			End Get
			Set(ByVal value As Decimal)
				Me._BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR = value
			End Set
		End Property
		Public Property BUSINESS_PRIMARYRECOGNITIONTYPECODEID As Nullable(Of System.Guid)
			Get
				Return Me._BUSINESS_PRIMARYRECOGNITIONTYPECODEID
			End Get
			Set(ByVal value As Nullable(Of System.Guid))
				Me._BUSINESS_PRIMARYRECOGNITIONTYPECODEID = value
			End Set
		End Property
		Public Property BUSINESS_RECIPROCALRECOGNITIONTYPECODEID As Nullable(Of System.Guid)
			Get
				Return Me._BUSINESS_RECIPROCALRECOGNITIONTYPECODEID
			End Get
			Set(ByVal value As Nullable(Of System.Guid))
				Me._BUSINESS_RECIPROCALRECOGNITIONTYPECODEID = value
			End Set
		End Property
		Public Property BUSINESS_EMAILADDRESSSTARTDATE As Nullable(Of Date)
			Get
				Return Me._BUSINESS_EMAILADDRESSSTARTDATE
			End Get
			Set(ByVal value As Nullable(Of Date))
				Me._BUSINESS_EMAILADDRESSSTARTDATE = value
			End Set
		End Property
		Public Property SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As Nullable(Of Boolean)
			Get
				Return Me._SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				Me._SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = value
			End Set
		End Property
		Public Property SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR As Decimal
			Get
				Return Me._SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR
			End Get
			Set(ByVal value As Decimal)
				Me._SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR = value
			End Set
		End Property
		Public Property SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As Nullable(Of Boolean)
			Get
				Return Me._SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				Me._SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = value
			End Set
		End Property
		Public Property SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR As Decimal
			Get
				Return Me._SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR
			End Get
			Set(ByVal value As Decimal)
				Me._SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR = value
			End Set
		End Property
		Public Property SPOUSE_PRIMARYRECOGNITIONTYPECODEID As Nullable(Of System.Guid)
			Get
				Return Me._SPOUSE_PRIMARYRECOGNITIONTYPECODEID
			End Get
			Set(ByVal value As Nullable(Of System.Guid))
				Me._SPOUSE_PRIMARYRECOGNITIONTYPECODEID = value
			End Set
		End Property
		Public Property SPOUSE_RECIPROCALRECOGNITIONTYPECODEID As Nullable(Of System.Guid)
			Get
				Return Me._SPOUSE_RECIPROCALRECOGNITIONTYPECODEID
			End Get
			Set(ByVal value As Nullable(Of System.Guid))
				Me._SPOUSE_RECIPROCALRECOGNITIONTYPECODEID = value
			End Set
		End Property
		Public Property BATCHOWNERID As Nullable(Of System.Guid)
			Get
				Return Me._BATCHOWNERID
			End Get
			Set(ByVal value As Nullable(Of System.Guid))
				Me._BATCHOWNERID = value
			End Set
		End Property
		Public Property SPOUSE_IMPORTLOOKUPID As String
			Get
				Return Me._SPOUSE_IMPORTLOOKUPID
			End Get
			Set(ByVal value As String)
				Me._SPOUSE_IMPORTLOOKUPID = value
			End Set
		End Property
		''' <summary>
		''' Every instance is tied to the form whose SpecId is read from
		''' ConstituentUpdateBatchRowCommitAddForm. The value never depends on any field of this
		''' object.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				' SpecId is read each time this property is read. It is not copied onto this
				' object.
				Return ConstituentUpdateBatchRowCommitAddForm.SpecId
			End Get
		End Property

		''' <summary>
		''' All the work is done in BuildDataFormItemForSave, which creates a new DataFormItem on
		''' every call.
		''' </summary>
		Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			' As an override, this also applies when a caller holds the object as the base
			' AddFormData type, so every save path of this form goes through the field list below.
			Return BuildDataFormItemForSave()
		End Function
		''' <summary>
		''' Loads values by field name. Only fields present in dfi are changed, and every other
		''' field keeps its current value. A Nothing dfi leaves the object as it is.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			' Only this outer method guards against Nothing. The SetValues methods of the nested
			' item classes use their dfi directly.
			If dfi Is Nothing Then
				Return
			End If
			' objValue and formFieldValue serve the raw TryGetValue reads and are reset before
			' each one. strValue, blnValue, byteValue and gdValue serve the typed reads.
			Dim objValue As Object = Nothing
			Dim formFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim strValue As String = Nothing
			' Nothing converts to False for a Boolean, to 0 for a Byte and to Guid.Empty for a
			' Guid. These starting values are therefore the type defaults, not null markers.
			Dim blnValue As Boolean = Nothing
			Dim byteValue As Byte = Nothing
			Dim dtmValue As DateTime? = Nothing
			Dim gdValue As System.Guid = Nothing
			' Reset before each lookup. The property is assigned only when the lookup reports
			' success, so a field missing from dfi leaves this object's current value as it is.
			' SetValues merges into the object; it does not clear it.
			blnValue = False
			' blnValue is filled through the lookup's by-reference argument. It is then wrapped
			' into the Nullable property as a Boolean, so a successful read never leaves
			' VALIDATEONLY as Nothing.
			If dfi.TryGetValueForPropertyAssignment("VALIDATEONLY", blnValue) Then
				Me.VALIDATEONLY = blnValue
			End If
			byteValue = 0
			' Read as a Byte and then cast. CType to an Enum does not check that the number is one
			' of the enum's members, so a stored 7 becomes CONSTITUENTTYPECODEVALUES value 7,
			' which has no name. Only numbers 0 to 255 fit in the Byte.
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTTYPECODE", byteValue) Then
				' For example, a stored 2 is read into byteValue as 2 and cast to Household. A
				' stored 3 gives Constituent_Group, and a stored 0 gives Individual, the same as
				' the starting value.
				Me.CONSTITUENTTYPECODE = CType(byteValue,ConstituentUpdateBatchRowCommitAddFormData.CONSTITUENTTYPECODEVALUES)
			End If
			objValue = Nothing
			formFieldValue = Nothing
			' A date arrives either as a storage string, which is parsed by
			' DataListStringValueToFuzzyDate, or as an object cast straight to FuzzyDate. Nothing
			' and DBNull are both skipped and leave the starting value, so after loading, a
			' missing date looks the same as one that was never set.
			If dfi.TryGetValue("BIRTHDATE", formFieldValue) Then
				If formFieldValue IsNot Nothing Then
					objValue = formFieldValue.Value
					If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
						If TypeOf objValue Is String Then
							Me.BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(objValue,String))
						Else
							' A value that is neither a String nor convertible to FuzzyDate raises
							' InvalidCastException here and stops the rest of SetValues. Fields
							' read before this point keep their new values.
							Me.BIRTHDATE = CType(objValue, FuzzyDate)
						End If
					End If
				End If
			End If
			strValue = Nothing
			' The typed string read does no Nothing or DBNull filtering of its own here, unlike
			' the raw TryGetValue reads. Whatever the lookup reports is copied straight into
			' FIRSTNAME.
			If dfi.TryGetValueForPropertyAssignment("FIRSTNAME", strValue) Then
				Me.FIRSTNAME = strValue
			End If
			byteValue = 0
			If dfi.TryGetValueForPropertyAssignment("GENDERCODE", byteValue) Then
				' For example, a stored 1 becomes Male and 2 becomes Female. A stored 0 becomes
				' Unknown, which matches the starting value, so a loaded 0 and a missing field
				' look the same afterwards.
				Me.GENDERCODE = CType(byteValue,ConstituentUpdateBatchRowCommitAddFormData.GENDERCODEVALUES)
			End If
			blnValue = False
			If dfi.TryGetValueForPropertyAssignment("GIVESANONYMOUSLY", blnValue) Then
				Me.GIVESANONYMOUSLY = blnValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("KEYNAME", strValue) Then
				Me.KEYNAME = strValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("LOOKUP_ID", strValue) Then
				Me.LOOKUP_ID = strValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("MAIDENNAME", strValue) Then
				Me.MAIDENNAME = strValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("MIDDLENAME", strValue) Then
				Me.MIDDLENAME = strValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("NICKNAME", strValue) Then
				Me.NICKNAME = strValue
			End If
			gdValue = System.Guid.Empty
			' gdValue is a plain Guid, so a successful read always leaves the property with a
			' value and never with Nothing. A Guid property is Nothing only when its field was
			' never read. Once set here, even Guid.Empty is boxed as a value and written back on
			' save.
			If dfi.TryGetValueForPropertyAssignment("SUFFIXCODEID", gdValue) Then
				Me.SUFFIXCODEID = gdValue
			End If
			gdValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("TITLECODEID", gdValue) Then
				Me.TITLECODEID = gdValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("WEBADDRESS", strValue) Then
				Me.WEBADDRESS = strValue
			End If
			objValue = Nothing
			formFieldValue = Nothing
			' Lists, fuzzy dates, counts and match factors are read through TryGetValue rather
			' than TryGetValueForPropertyAssignment, because each needs its own conversion from
			' the raw field value below.
			If dfi.TryGetValue("ALTERNATELOOKUPIDS", formFieldValue) Then
				If formFieldValue IsNot Nothing Then
					objValue = formFieldValue.Value
					If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
						' objValue is typed Object, so .Items is bound at run time. A value with
						' no Items member raises MissingMemberException here rather than being
						' skipped. An Items of Nothing is caught by the next check, and the array
						' then keeps whatever it held before.
						objValue = objValue.Items
						If objValue IsNot Nothing Then
							' Every element is built as a new ALTERNATELOOKUPIDS_DATAITEM, so
							' items in the old array are not reused or updated in place.
							' References a caller kept to old elements no longer match the field
							' after a load.
							Dim lst = New List(Of ConstituentUpdateBatchRowCommitAddFormData.ALTERNATELOOKUPIDS_DATAITEM)
							' The loop variable is typed, so each element of Items is converted to
							' DataFormItem as it is read. An element of any other type stops the
							' load with InvalidCastException. Because the assignment to the field
							' comes after the loop, a partly built list is then dropped and the
							' field is left as it was.
							For Each objDfiTemp2 As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In objValue
								Dim objItem = New ConstituentUpdateBatchRowCommitAddFormData.ALTERNATELOOKUPIDS_DATAITEM
								' A Nothing entry in Items passes the typed loop variable and
								' reaches the nested SetValues, which needs a non-Nothing item. It
								' raises NullReferenceException there, and the field keeps its old
								' array.
								objItem.SetValues(objDfiTemp2)
								' Items order is kept, so element n of the loaded list becomes
								' index n of the new array.
								lst.Add(objItem)
							Next
							' An empty Items gives an empty array, not Nothing, so an empty list
							' from the service still replaces what the field held. The Object
							' holding the array is converted to the typed array at run time when
							' it is assigned.
							objValue = lst.ToArray()
							Me.ALTERNATELOOKUPIDS = objValue
						End If
					End If
				End If
			End If
			objValue = Nothing
			formFieldValue = Nothing
			' Same load as ALTERNATELOOKUPIDS. Only the item type and the field literal differ.
			If dfi.TryGetValue("SECURITYATTRIBUTES", formFieldValue) Then
				If formFieldValue IsNot Nothing Then
					objValue = formFieldValue.Value
					If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
						objValue = objValue.Items
						If objValue IsNot Nothing Then
							Dim lst = New List(Of ConstituentUpdateBatchRowCommitAddFormData.SECURITYATTRIBUTES_DATAITEM)
							For Each objDfiTemp2 As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In objValue
								Dim objItem = New ConstituentUpdateBatchRowCommitAddFormData.SECURITYATTRIBUTES_DATAITEM
								objItem.SetValues(objDfiTemp2)
								lst.Add(objItem)
							Next
							objValue = lst.ToArray()
							Me.SECURITYATTRIBUTES = objValue
						End If
					End If
				End If
			End If
			blnValue = False
			If dfi.TryGetValueForPropertyAssignment("DECEASED", blnValue) Then
				Me.DECEASED = blnValue
			End If
			objValue = Nothing
			formFieldValue = Nothing
			' Same two-way conversion as BIRTHDATE. The date is loaded even when DECEASED is False
			' or missing, because neither read looks at the other.
			If dfi.TryGetValue("DECEASEDDATE", formFieldValue) Then
				If formFieldValue IsNot Nothing Then
					objValue = formFieldValue.Value
					If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
						If TypeOf objValue Is String Then
							Me.DECEASEDDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(objValue,String))
						Else
							Me.DECEASEDDATE = CType(objValue, FuzzyDate)
						End If
					End If
				End If
			End If
			gdValue = System.Guid.Empty
			' Read well before CONSTITUENT_SITES. Neither read depends on the other, so the order
			' of these two reads has no effect on the result.
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENT_SITEID", gdValue) Then
				Me.CONSTITUENT_SITEID = gdValue
			End If
			objValue = Nothing
			formFieldValue = Nothing
			' Same load as ALTERNATELOOKUPIDS, building INTERESTS_DATAITEM elements that each read
			' a code id and a note.
			If dfi.TryGetValue("INTERESTS", formFieldValue) Then
				If formFieldValue IsNot Nothing Then
					objValue = formFieldValue.Value
					If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
						objValue = objValue.Items
						If objValue IsNot Nothing Then
							Dim lst = New List(Of ConstituentUpdateBatchRowCommitAddFormData.INTERESTS_DATAITEM)
							For Each objDfiTemp2 As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In objValue
								Dim objItem = New ConstituentUpdateBatchRowCommitAddFormData.INTERESTS_DATAITEM
								objItem.SetValues(objDfiTemp2)
								lst.Add(objItem)
							Next
							objValue = lst.ToArray()
							Me.INTERESTS = objValue
						End If
					End If
				End If
			End If
			gdValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PROSPECTMANAGERFUNDRAISERID", gdValue) Then
				Me.PROSPECTMANAGERFUNDRAISERID = gdValue
			End If
			objValue = Nothing
			formFieldValue = Nothing
			' Each address runs the longer address load, which includes month-day, count and date
			' conversions. An exception inside one address leaves this loop, leaves the old
			' ADDRESSES array in place and ends the outer SetValues, so the fields after this
			' point are not read.
			If dfi.TryGetValue("ADDRESSES", formFieldValue) Then
				If formFieldValue IsNot Nothing Then
					objValue = formFieldValue.Value
					If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
						objValue = objValue.Items
						If objValue IsNot Nothing Then
							Dim lst = New List(Of ConstituentUpdateBatchRowCommitAddFormData.ADDRESSES_DATAITEM)
							For Each objDfiTemp2 As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In objValue
								Dim objItem = New ConstituentUpdateBatchRowCommitAddFormData.ADDRESSES_DATAITEM
								objItem.SetValues(objDfiTemp2)
								lst.Add(objItem)
							Next
							objValue = lst.ToArray()
							Me.ADDRESSES = objValue
						End If
					End If
				End If
			End If
			objValue = Nothing
			formFieldValue = Nothing
			' Each phone's own load converts seasonal dates, the sequence and the call times. A
			' value there that fails its cast ends this whole load, and PHONES and every field
			' read after it keep their old values.
			If dfi.TryGetValue("PHONES", formFieldValue) Then
				If formFieldValue IsNot Nothing Then
					objValue = formFieldValue.Value
					If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
						objValue = objValue.Items
						If objValue IsNot Nothing Then
							Dim lst = New List(Of ConstituentUpdateBatchRowCommitAddFormData.PHONES_DATAITEM)
							For Each objDfiTemp2 As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In objValue
								Dim objItem = New ConstituentUpdateBatchRowCommitAddFormData.PHONES_DATAITEM
								objItem.SetValues(objDfiTemp2)
								lst.Add(objItem)
							Next
							objValue = lst.ToArray()
							Me.PHONES = objValue
						End If
					End If
				End If
			End If
			objValue = Nothing
			formFieldValue = Nothing
			' Same list load, building EMAILADDRESSES_DATAITEM elements.
			If dfi.TryGetValue("EMAILADDRESSES", formFieldValue) Then
				If formFieldValue IsNot Nothing Then
					objValue = formFieldValue.Value
					If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
						objValue = objValue.Items
						If objValue IsNot Nothing Then
							Dim lst = New List(Of ConstituentUpdateBatchRowCommitAddFormData.EMAILADDRESSES_DATAITEM)
							For Each objDfiTemp2 As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In objValue
								Dim objItem = New ConstituentUpdateBatchRowCommitAddFormData.EMAILADDRESSES_DATAITEM
								objItem.SetValues(objDfiTemp2)
								lst.Add(objItem)
							Next
							objValue = lst.ToArray()
							Me.EMAILADDRESSES = objValue
						End If
					End If
				End If
			End If
			objValue = Nothing
			formFieldValue = Nothing
			' Same list load, building CONSTITUENCIES_DATAITEM elements, each with a code id and
			' two Date? values.
			If dfi.TryGetValue("CONSTITUENCIES", formFieldValue) Then
				If formFieldValue IsNot Nothing Then
					objValue = formFieldValue.Value
					If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
						objValue = objValue.Items
						If objValue IsNot Nothing Then
							Dim lst = New List(Of ConstituentUpdateBatchRowCommitAddFormData.CONSTITUENCIES_DATAITEM)
							For Each objDfiTemp2 As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In objValue
								Dim objItem = New ConstituentUpdateBatchRowCommitAddFormData.CONSTITUENCIES_DATAITEM
								objItem.SetValues(objDfiTemp2)
								lst.Add(objItem)
							Next
							objValue = lst.ToArray()
							Me.CONSTITUENCIES = objValue
						End If
					End If
				End If
			End If
			gdValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("GROUPTYPEID", gdValue) Then
				Me.GROUPTYPEID = gdValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("GROUPDESCRIPTION", strValue) Then
				Me.GROUPDESCRIPTION = strValue
			End If
			' Unlike the Guid, Boolean and Byte reads, this one goes through a Nullable local, so
			' a successful read may store Nothing in the property.
			If dfi.TryGetValueForPropertyAssignment("GROUPSTARTDATE", dtmValue) Then
				Me.GROUPSTARTDATE = dtmValue
			End If
			gdValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ORG_INDUSTRYCODEID", gdValue) Then
				Me.ORG_INDUSTRYCODEID = gdValue
			End If
			objValue = Nothing
			formFieldValue = Nothing
			If dfi.TryGetValue("ORG_NUMEMPLOYEES", formFieldValue) Then
				If formFieldValue IsNot Nothing Then
					objValue = formFieldValue.Value
					If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
						If TypeOf objValue Is String Then
							' A count may arrive as text, which is parsed by
							' DataListStringValueToInt, or as a boxed number that is cast to
							' Integer?.
							Me.ORG_NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(CType(objValue,String))
						Else
							' Only non-text values reach this cast. A value that cannot convert to
							' Integer? raises InvalidCastException, and the rest of SetValues is
							' skipped.
							Me.ORG_NUMEMPLOYEES = CType(objValue, Integer?)
						End If
					End If
				End If
			End If
			objValue = Nothing
			formFieldValue = Nothing
			' Same as ORG_NUMEMPLOYEES. For example, a boxed Integer 12 takes the cast branch and
			' becomes 12, and text takes the DataListStringValueToInt branch.
			If dfi.TryGetValue("ORG_NUMSUBSIDIARIES", formFieldValue) Then
				If formFieldValue IsNot Nothing Then
					objValue = formFieldValue.Value
					If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
						If TypeOf objValue Is String Then
							Me.ORG_NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(CType(objValue,String))
						Else
							Me.ORG_NUMSUBSIDIARIES = CType(objValue, Integer?)
						End If
					End If
				End If
			End If
			gdValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ORG_PARENTCORPID", gdValue) Then
				Me.ORG_PARENTCORPID = gdValue
			End If
			gdValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("MARITALSTATUSCODEID", gdValue) Then
				Me.MARITALSTATUSCODEID = gdValue
			End If
			gdValue = System.Guid.Empty
			' Loaded like the other Guids. The spouse fields below are read one by one, and none
			' of them is cleared when SPOUSE_ID is absent.
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_ID", gdValue) Then
				Me.SPOUSE_ID = gdValue
			End If
			gdValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_TITLECODEID", gdValue) Then
				Me.SPOUSE_TITLECODEID = gdValue
			End If
			strValue = Nothing
			' The five spouse name strings are read in the same way as the main record's names,
			' each under its own SPOUSE_ literal.
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_FIRSTNAME", strValue) Then
				Me.SPOUSE_FIRSTNAME = strValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_NICKNAME", strValue) Then
				Me.SPOUSE_NICKNAME = strValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_MIDDLENAME", strValue) Then
				Me.SPOUSE_MIDDLENAME = strValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_MAIDENNAME", strValue) Then
				Me.SPOUSE_MAIDENNAME = strValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_LASTNAME", strValue) Then
				Me.SPOUSE_LASTNAME = strValue
			End If
			gdValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_SUFFIXCODEID", gdValue) Then
				Me.SPOUSE_SUFFIXCODEID = gdValue
			End If
			' Same two-way conversion as BIRTHDATE. Nothing or DBNull leaves the starting value.
			objValue = Nothing
			formFieldValue = Nothing
			If dfi.TryGetValue("SPOUSE_BIRTHDATE", formFieldValue) Then
				If formFieldValue IsNot Nothing Then
					objValue = formFieldValue.Value
					If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
						If TypeOf objValue Is String Then
							Me.SPOUSE_BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(objValue,String))
						Else
							Me.SPOUSE_BIRTHDATE = CType(objValue, FuzzyDate)
						End If
					End If
				End If
			End If
			' Same Byte read and unchecked enum cast as GENDERCODE.
			byteValue = 0
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_GENDERCODE", byteValue) Then
				Me.SPOUSE_GENDERCODE = CType(byteValue,ConstituentUpdateBatchRowCommitAddFormData.SPOUSE_GENDERCODEVALUES)
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_LOOKUPID", strValue) Then
				Me.SPOUSE_LOOKUPID = strValue
			End If
			gdValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_RELATIONSHIPTYPECODEID", gdValue) Then
				Me.SPOUSE_RELATIONSHIPTYPECODEID = gdValue
			End If
			gdValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALTYPECODEID", gdValue) Then
				Me.SPOUSE_RECIPROCALTYPECODEID = gdValue
			End If
			gdValue = System.Guid.Empty
			' Start of the BUSINESS_ block. Each field is read on its own, so an item that holds
			' only some of them updates only those.
			If dfi.TryGetValueForPropertyAssignment("BUSINESS_ID", gdValue) Then
				Me.BUSINESS_ID = gdValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("BUSINESS_ADDRESSBLOCK", strValue) Then
				Me.BUSINESS_ADDRESSBLOCK = strValue
			End If
			gdValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("BUSINESS_ADDRESSTYPECODEID", gdValue) Then
				Me.BUSINESS_ADDRESSTYPECODEID = gdValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("BUSINESS_CART", strValue) Then
				Me.BUSINESS_CART = strValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("BUSINESS_CITY", strValue) Then
				Me.BUSINESS_CITY = strValue
			End If
			gdValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("BUSINESS_COUNTRYID", gdValue) Then
				Me.BUSINESS_COUNTRYID = gdValue
			End If
			blnValue = False
			If dfi.TryGetValueForPropertyAssignment("BUSINESS_DONOTMAIL", blnValue) Then
				Me.BUSINESS_DONOTMAIL = blnValue
			End If
			gdValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("BUSINESS_DONOTMAILREASONCODEID", gdValue) Then
				Me.BUSINESS_DONOTMAILREASONCODEID = gdValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("BUSINESS_DPC", strValue) Then
				Me.BUSINESS_DPC = strValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("BUSINESS_EMAILADDRESS", strValue) Then
				Me.BUSINESS_EMAILADDRESS = strValue
			End If
			gdValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("BUSINESS_EMAILADDRESSTYPECODEID", gdValue) Then
				Me.BUSINESS_EMAILADDRESSTYPECODEID = gdValue
			End If
			gdValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("BUSINESS_INDUSTRYCODEID", gdValue) Then
				Me.BUSINESS_INDUSTRYCODEID = gdValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("BUSINESS_LOOKUPID", strValue) Then
				Me.BUSINESS_LOOKUPID = strValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("BUSINESS_LOT", strValue) Then
				Me.BUSINESS_LOT = strValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("BUSINESS_NAME", strValue) Then
				Me.BUSINESS_NAME = strValue
			End If
			objValue = Nothing
			formFieldValue = Nothing
			' Same text-or-number handling as ORG_NUMEMPLOYEES. It starts at 0, so a missing field
			' leaves 0.
			If dfi.TryGetValue("BUSINESS_NUMEMPLOYEES", formFieldValue) Then
				If formFieldValue IsNot Nothing Then
					objValue = formFieldValue.Value
					If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
						If TypeOf objValue Is String Then
							Me.BUSINESS_NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(CType(objValue,String))
						Else
							Me.BUSINESS_NUMEMPLOYEES = CType(objValue, Integer?)
						End If
					End If
				End If
			End If
			objValue = Nothing
			formFieldValue = Nothing
			' Starts at 0 like BUSINESS_NUMEMPLOYEES and uses the same text-or-number handling.
			If dfi.TryGetValue("BUSINESS_NUMSUBSIDIARIES", formFieldValue) Then
				If formFieldValue IsNot Nothing Then
					objValue = formFieldValue.Value
					If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
						If TypeOf objValue Is String Then
							Me.BUSINESS_NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(CType(objValue,String))
						Else
							Me.BUSINESS_NUMSUBSIDIARIES = CType(objValue, Integer?)
						End If
					End If
				End If
			End If
			gdValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("BUSINESS_PARENTCORPID", gdValue) Then
				Me.BUSINESS_PARENTCORPID = gdValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("BUSINESS_PHONENUMBER", strValue) Then
				Me.BUSINESS_PHONENUMBER = strValue
			End If
			gdValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("BUSINESS_PHONE_COUNTRYID", gdValue) Then
				Me.BUSINESS_PHONE_COUNTRYID = gdValue
			End If
			gdValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("BUSINESS_PHONETYPECODEID", gdValue) Then
				Me.BUSINESS_PHONETYPECODEID = gdValue
			End If
			gdValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("BUSINESS_RELATIONSHIPTYPECODEID", gdValue) Then
				Me.BUSINESS_RELATIONSHIPTYPECODEID = gdValue
			End If
			gdValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("BUSINESS_RECIPROCALTYPECODEID", gdValue) Then
				Me.BUSINESS_RECIPROCALTYPECODEID = gdValue
			End If
			gdValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("BUSINESS_STATEID", gdValue) Then
				Me.BUSINESS_STATEID = gdValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("BUSINESS_WEBADDRESS", strValue) Then
				Me.BUSINESS_WEBADDRESS = strValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("BUSINESS_POSTCODE", strValue) Then
				Me.BUSINESS_POSTCODE = strValue
			End If
			gdValue = System.Guid.Empty
			' The SIMPLELIST reads are separate from the SPOUSE_RELATIONSHIPTYPECODEID and
			' SPOUSE_RECIPROCALTYPECODEID reads above. A value found under one name does not reach
			' the other field.
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST", gdValue) Then
				Me.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST = gdValue
			End If
			gdValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST", gdValue) Then
				Me.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST = gdValue
			End If
			gdValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST", gdValue) Then
				Me.BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST = gdValue
			End If
			gdValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST", gdValue) Then
				Me.BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST = gdValue
			End If
			blnValue = False
			If dfi.TryGetValueForPropertyAssignment("BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS", blnValue) Then
				Me.BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = blnValue
			End If
			objValue = Nothing
			formFieldValue = Nothing
			If dfi.TryGetValue("BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR", formFieldValue) Then
				If formFieldValue IsNot Nothing Then
					objValue = formFieldValue.Value
					If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
						If TypeOf objValue Is String Then
							' Text goes through DataListStringValueToDec, and a boxed number is
							' cast straight to Decimal. Nothing or DBNull keeps the current
							' factor, which is 100 by default.
							Me.BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(objValue,String))
						Else
							' Only values that are not text reach this cast. For example, a boxed
							' Integer 50 becomes 50D and a boxed Double 33.5 becomes 33.5D.
							Me.BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR = CType(objValue, Decimal)
						End If
					End If
				End If
			End If
			blnValue = False
			If dfi.TryGetValueForPropertyAssignment("BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", blnValue) Then
				Me.BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = blnValue
			End If
			objValue = Nothing
			formFieldValue = Nothing
			' Same conversion as the primary factor. Nothing or DBNull keeps the current value,
			' 100 by default.
			If dfi.TryGetValue("BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR", formFieldValue) Then
				If formFieldValue IsNot Nothing Then
					objValue = formFieldValue.Value
					If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
						If TypeOf objValue Is String Then
							Me.BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(objValue,String))
						Else
							Me.BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR = CType(objValue, Decimal)
						End If
					End If
				End If
			End If
			gdValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("BUSINESS_PRIMARYRECOGNITIONTYPECODEID", gdValue) Then
				Me.BUSINESS_PRIMARYRECOGNITIONTYPECODEID = gdValue
			End If
			gdValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("BUSINESS_RECIPROCALRECOGNITIONTYPECODEID", gdValue) Then
				Me.BUSINESS_RECIPROCALRECOGNITIONTYPECODEID = gdValue
			End If
			' Read through the Nullable local, so a successful read may store Nothing, unlike the
			' Guid reads around it.
			If dfi.TryGetValueForPropertyAssignment("BUSINESS_EMAILADDRESSSTARTDATE", dtmValue) Then
				Me.BUSINESS_EMAILADDRESSSTARTDATE = dtmValue
			End If
			blnValue = False
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS", blnValue) Then
				Me.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = blnValue
			End If
			objValue = Nothing
			formFieldValue = Nothing
			' The spouse factors use the same text-or-number conversion as the business ones.
			If dfi.TryGetValue("SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR", formFieldValue) Then
				If formFieldValue IsNot Nothing Then
					objValue = formFieldValue.Value
					If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
						If TypeOf objValue Is String Then
							Me.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(objValue,String))
						Else
							Me.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR = CType(objValue, Decimal)
						End If
					End If
				End If
			End If
			blnValue = False
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", blnValue) Then
				Me.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = blnValue
			End If
			objValue = Nothing
			formFieldValue = Nothing
			If dfi.TryGetValue("SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR", formFieldValue) Then
				If formFieldValue IsNot Nothing Then
					objValue = formFieldValue.Value
					If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
						If TypeOf objValue Is String Then
							Me.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(objValue,String))
						Else
							Me.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR = CType(objValue, Decimal)
						End If
					End If
				End If
			End If
			gdValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_PRIMARYRECOGNITIONTYPECODEID", gdValue) Then
				Me.SPOUSE_PRIMARYRECOGNITIONTYPECODEID = gdValue
			End If
			gdValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALRECOGNITIONTYPECODEID", gdValue) Then
				Me.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID = gdValue
			End If
			objValue = Nothing
			formFieldValue = Nothing
			' Same load as ALTERNATELOOKUPIDS. An element that is not a DataFormItem stops the
			' load, and the field keeps its old array.
			If dfi.TryGetValue("CONSTITUENT_SITES", formFieldValue) Then
				If formFieldValue IsNot Nothing Then
					objValue = formFieldValue.Value
					If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
						objValue = objValue.Items
						If objValue IsNot Nothing Then
							Dim lst = New List(Of ConstituentUpdateBatchRowCommitAddFormData.CONSTITUENT_SITES_DATAITEM)
							For Each objDfiTemp2 As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In objValue
								Dim objItem = New ConstituentUpdateBatchRowCommitAddFormData.CONSTITUENT_SITES_DATAITEM
								objItem.SetValues(objDfiTemp2)
								lst.Add(objItem)
							Next
							objValue = lst.ToArray()
							Me.CONSTITUENT_SITES = objValue
						End If
					End If
				End If
			End If
			gdValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("BATCHOWNERID", gdValue) Then
				Me.BATCHOWNERID = gdValue
			End If
			objValue = Nothing
			formFieldValue = Nothing
			' Same load as ALTERNATELOOKUPIDS, but into SPOUSE_ALTERNATELOOKUPIDS_DATAITEM. The
			' two item types are separate, so the arrays cannot be swapped.
			If dfi.TryGetValue("SPOUSE_ALTERNATELOOKUPIDS", formFieldValue) Then
				If formFieldValue IsNot Nothing Then
					objValue = formFieldValue.Value
					If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
						objValue = objValue.Items
						If objValue IsNot Nothing Then
							Dim lst = New List(Of ConstituentUpdateBatchRowCommitAddFormData.SPOUSE_ALTERNATELOOKUPIDS_DATAITEM)
							For Each objDfiTemp2 As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In objValue
								Dim objItem = New ConstituentUpdateBatchRowCommitAddFormData.SPOUSE_ALTERNATELOOKUPIDS_DATAITEM
								objItem.SetValues(objDfiTemp2)
								lst.Add(objItem)
							Next
							objValue = lst.ToArray()
							Me.SPOUSE_ALTERNATELOOKUPIDS = objValue
						End If
					End If
				End If
			End If
			strValue = Nothing
			' The last read. If any earlier conversion raised an exception, this read is never
			' reached and the field keeps its old value.
			If dfi.TryGetValueForPropertyAssignment("SPOUSE_IMPORTLOOKUPID", strValue) Then
				Me.SPOUSE_IMPORTLOOKUPID = strValue
			End If
		End Sub

		''' <summary>
		''' Writes every field into a new DataFormItem, in the same order as the declarations. Each
		''' value is boxed into objValue first. A Nullable with no value boxes to Nothing, and a
		''' string left unset stays Nothing, so unset fields reach SetValueIfNotNull as Nothing.
		''' </summary>
		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			' A new DataFormItem is made on every call, so two saves never share an item, and a
			' change to one returned item does not reach another.
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
			Dim objValue As Object = Nothing
			' Assigning a Nullable(Of Boolean) that has a value to Object boxes the inner Boolean.
			' The item therefore receives a plain Boolean, or Nothing when the Nullable has no
			' value.
			objValue = Me.VALIDATEONLY
			dfi.SetValueIfNotNull("VALIDATEONLY", objValue)
			' Boxed as the enum itself, while SetValues reads it back as a Byte. The members run
			' from 0 to 3, so they fit that Byte.
			objValue = Me.CONSTITUENTTYPECODE
			dfi.SetValueIfNotNull("CONSTITUENTTYPECODE", objValue)
			' ToStorageString is called every time, so BIRTHDATE always gives a string and is
			' always handed to SetValueIfNotNull, even when the caller never set it. When loaded
			' back, that string takes the String branch in SetValues.
			objValue = Me.BIRTHDATE.ToStorageString()
			dfi.SetValueIfNotNull("BIRTHDATE", objValue)
			' Strings are passed as they stand. An empty string is a value and is distinct from
			' Nothing.
			objValue = Me.FIRSTNAME
			dfi.SetValueIfNotNull("FIRSTNAME", objValue)
			objValue = Me.GENDERCODE
			dfi.SetValueIfNotNull("GENDERCODE", objValue)
			objValue = Me.GIVESANONYMOUSLY
			dfi.SetValueIfNotNull("GIVESANONYMOUSLY", objValue)
			objValue = Me.KEYNAME
			dfi.SetValueIfNotNull("KEYNAME", objValue)
			objValue = Me.LOOKUP_ID
			dfi.SetValueIfNotNull("LOOKUP_ID", objValue)
			objValue = Me.MAIDENNAME
			dfi.SetValueIfNotNull("MAIDENNAME", objValue)
			objValue = Me.MIDDLENAME
			dfi.SetValueIfNotNull("MIDDLENAME", objValue)
			objValue = Me.NICKNAME
			dfi.SetValueIfNotNull("NICKNAME", objValue)
			' A Guid? with a value boxes as a plain Guid. Without a value it gives Nothing.
			objValue = Me.SUFFIXCODEID
			dfi.SetValueIfNotNull("SUFFIXCODEID", objValue)
			objValue = Me.TITLECODEID
			dfi.SetValueIfNotNull("TITLECODEID", objValue)
			objValue = Me.WEBADDRESS
			dfi.SetValueIfNotNull("WEBADDRESS", objValue)
			' List fields are converted one element at a time through each item's own
			' BuildDataFormItemForSave. The result is a DataFormItem array that takes the place of
			' the typed array.
			objValue = Me.ALTERNATELOOKUPIDS
			If objValue IsNot Nothing AndAlso objValue IsNot DBNull.Value Then
				Dim lst = New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				' Each element is used without a check, so the array must not hold Nothing. A
				' Nothing entry raises NullReferenceException, and no item is returned. Elements
				' keep their array order in the list that is built.
				For Each objTypedItem As ConstituentUpdateBatchRowCommitAddFormData.ALTERNATELOOKUPIDS_DATAITEM In objValue
					Dim objDfiTemp As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = objTypedItem.BuildDataFormItemForSave()
					lst.Add(objDfiTemp)
				Next
				objValue = lst.ToArray()
			End If
			' Reached with objValue still Nothing when the array was never set, and with a
			' DataFormItem array otherwise. An empty array is still a value, so an empty list is
			' passed on rather than treated as absent.
			dfi.SetValueIfNotNull("ALTERNATELOOKUPIDS", objValue)
			' Same conversion as ALTERNATELOOKUPIDS, using each SECURITYATTRIBUTES_DATAITEM's own
			' build.
			objValue = Me.SECURITYATTRIBUTES
			If objValue IsNot Nothing AndAlso objValue IsNot DBNull.Value Then
				Dim lst = New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				For Each objTypedItem As ConstituentUpdateBatchRowCommitAddFormData.SECURITYATTRIBUTES_DATAITEM In objValue
					Dim objDfiTemp As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = objTypedItem.BuildDataFormItemForSave()
					lst.Add(objDfiTemp)
				Next
				objValue = lst.ToArray()
			End If
			dfi.SetValueIfNotNull("SECURITYATTRIBUTES", objValue)
			' Boxed as it stands, so it is False on a new object and is sent next to DECEASEDDATE
			' whatever that date holds.
			objValue = Me.DECEASED
			dfi.SetValueIfNotNull("DECEASED", objValue)
			' Always gives a string, the same as BIRTHDATE, so DECEASEDDATE is sent even when
			' DECEASED is False.
			objValue = Me.DECEASEDDATE.ToStorageString()
			dfi.SetValueIfNotNull("DECEASEDDATE", objValue)
			objValue = Me.CONSTITUENT_SITEID
			dfi.SetValueIfNotNull("CONSTITUENT_SITEID", objValue)
			' Same conversion, using INTERESTS_DATAITEM builds.
			objValue = Me.INTERESTS
			If objValue IsNot Nothing AndAlso objValue IsNot DBNull.Value Then
				Dim lst = New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				For Each objTypedItem As ConstituentUpdateBatchRowCommitAddFormData.INTERESTS_DATAITEM In objValue
					Dim objDfiTemp As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = objTypedItem.BuildDataFormItemForSave()
					lst.Add(objDfiTemp)
				Next
				objValue = lst.ToArray()
			End If
			dfi.SetValueIfNotNull("INTERESTS", objValue)
			objValue = Me.PROSPECTMANAGERFUNDRAISERID
			dfi.SetValueIfNotNull("PROSPECTMANAGERFUNDRAISERID", objValue)
			' Same conversion, using ADDRESSES_DATAITEM builds. Each address item includes its own
			' CERTIFICATIONDATA, which starts at 0.
			objValue = Me.ADDRESSES
			If objValue IsNot Nothing AndAlso objValue IsNot DBNull.Value Then
				Dim lst = New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				For Each objTypedItem As ConstituentUpdateBatchRowCommitAddFormData.ADDRESSES_DATAITEM In objValue
					Dim objDfiTemp As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = objTypedItem.BuildDataFormItemForSave()
					lst.Add(objDfiTemp)
				Next
				objValue = lst.ToArray()
			End If
			dfi.SetValueIfNotNull("ADDRESSES", objValue)
			' Same conversion, using PHONES_DATAITEM builds. Each phone item calls ToStorageString
			' on its seasonal dates and call times.
			objValue = Me.PHONES
			If objValue IsNot Nothing AndAlso objValue IsNot DBNull.Value Then
				Dim lst = New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				For Each objTypedItem As ConstituentUpdateBatchRowCommitAddFormData.PHONES_DATAITEM In objValue
					Dim objDfiTemp As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = objTypedItem.BuildDataFormItemForSave()
					lst.Add(objDfiTemp)
				Next
				objValue = lst.ToArray()
			End If
			dfi.SetValueIfNotNull("PHONES", objValue)
			' Same conversion, using EMAILADDRESSES_DATAITEM builds.
			objValue = Me.EMAILADDRESSES
			If objValue IsNot Nothing AndAlso objValue IsNot DBNull.Value Then
				Dim lst = New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				For Each objTypedItem As ConstituentUpdateBatchRowCommitAddFormData.EMAILADDRESSES_DATAITEM In objValue
					Dim objDfiTemp As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = objTypedItem.BuildDataFormItemForSave()
					lst.Add(objDfiTemp)
				Next
				objValue = lst.ToArray()
			End If
			dfi.SetValueIfNotNull("EMAILADDRESSES", objValue)
			' Same conversion, using CONSTITUENCIES_DATAITEM builds.
			objValue = Me.CONSTITUENCIES
			If objValue IsNot Nothing AndAlso objValue IsNot DBNull.Value Then
				Dim lst = New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				For Each objTypedItem As ConstituentUpdateBatchRowCommitAddFormData.CONSTITUENCIES_DATAITEM In objValue
					Dim objDfiTemp As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = objTypedItem.BuildDataFormItemForSave()
					lst.Add(objDfiTemp)
				Next
				objValue = lst.ToArray()
			End If
			dfi.SetValueIfNotNull("CONSTITUENCIES", objValue)
			objValue = Me.GROUPTYPEID
			dfi.SetValueIfNotNull("GROUPTYPEID", objValue)
			objValue = Me.GROUPDESCRIPTION
			dfi.SetValueIfNotNull("GROUPDESCRIPTION", objValue)
			' GROUPSTARTDATE is a Date?, so an unset value is passed as Nothing, unlike the
			' FuzzyDate fields, which always give a string.
			objValue = Me.GROUPSTARTDATE
			dfi.SetValueIfNotNull("GROUPSTARTDATE", objValue)
			objValue = Me.ORG_INDUSTRYCODEID
			dfi.SetValueIfNotNull("ORG_INDUSTRYCODEID", objValue)
			' For example, a new object boxes ORG_NUMEMPLOYEES as Integer 0. After
			' ORG_NUMEMPLOYEES = Nothing it gives Nothing instead.
			objValue = Me.ORG_NUMEMPLOYEES
			dfi.SetValueIfNotNull("ORG_NUMEMPLOYEES", objValue)
			objValue = Me.ORG_NUMSUBSIDIARIES
			dfi.SetValueIfNotNull("ORG_NUMSUBSIDIARIES", objValue)
			objValue = Me.ORG_PARENTCORPID
			dfi.SetValueIfNotNull("ORG_PARENTCORPID", objValue)
			objValue = Me.MARITALSTATUSCODEID
			dfi.SetValueIfNotNull("MARITALSTATUSCODEID", objValue)
			' The spouse fields are written one by one in declaration order, each under the same
			' literal that SetValues reads.
			objValue = Me.SPOUSE_ID
			dfi.SetValueIfNotNull("SPOUSE_ID", objValue)
			objValue = Me.SPOUSE_TITLECODEID
			dfi.SetValueIfNotNull("SPOUSE_TITLECODEID", objValue)
			objValue = Me.SPOUSE_FIRSTNAME
			dfi.SetValueIfNotNull("SPOUSE_FIRSTNAME", objValue)
			objValue = Me.SPOUSE_NICKNAME
			dfi.SetValueIfNotNull("SPOUSE_NICKNAME", objValue)
			objValue = Me.SPOUSE_MIDDLENAME
			dfi.SetValueIfNotNull("SPOUSE_MIDDLENAME", objValue)
			objValue = Me.SPOUSE_MAIDENNAME
			dfi.SetValueIfNotNull("SPOUSE_MAIDENNAME", objValue)
			objValue = Me.SPOUSE_LASTNAME
			dfi.SetValueIfNotNull("SPOUSE_LASTNAME", objValue)
			objValue = Me.SPOUSE_SUFFIXCODEID
			dfi.SetValueIfNotNull("SPOUSE_SUFFIXCODEID", objValue)
			objValue = Me.SPOUSE_BIRTHDATE.ToStorageString()
			' Always sent as a storage string, even when no spouse field is set.
			dfi.SetValueIfNotNull("SPOUSE_BIRTHDATE", objValue)
			' Boxed as SPOUSE_GENDERCODEVALUES and read back as a Byte, the same as GENDERCODE.
			objValue = Me.SPOUSE_GENDERCODE
			dfi.SetValueIfNotNull("SPOUSE_GENDERCODE", objValue)
			objValue = Me.SPOUSE_LOOKUPID
			dfi.SetValueIfNotNull("SPOUSE_LOOKUPID", objValue)
			objValue = Me.SPOUSE_RELATIONSHIPTYPECODEID
			dfi.SetValueIfNotNull("SPOUSE_RELATIONSHIPTYPECODEID", objValue)
			objValue = Me.SPOUSE_RECIPROCALTYPECODEID
			dfi.SetValueIfNotNull("SPOUSE_RECIPROCALTYPECODEID", objValue)
			' Start of the BUSINESS_ block on save, in the same order as the declarations and the
			' reads.
			objValue = Me.BUSINESS_ID
			dfi.SetValueIfNotNull("BUSINESS_ID", objValue)
			objValue = Me.BUSINESS_ADDRESSBLOCK
			dfi.SetValueIfNotNull("BUSINESS_ADDRESSBLOCK", objValue)
			objValue = Me.BUSINESS_ADDRESSTYPECODEID
			dfi.SetValueIfNotNull("BUSINESS_ADDRESSTYPECODEID", objValue)
			objValue = Me.BUSINESS_CART
			dfi.SetValueIfNotNull("BUSINESS_CART", objValue)
			objValue = Me.BUSINESS_CITY
			dfi.SetValueIfNotNull("BUSINESS_CITY", objValue)
			objValue = Me.BUSINESS_COUNTRYID
			dfi.SetValueIfNotNull("BUSINESS_COUNTRYID", objValue)
			objValue = Me.BUSINESS_DONOTMAIL
			dfi.SetValueIfNotNull("BUSINESS_DONOTMAIL", objValue)
			objValue = Me.BUSINESS_DONOTMAILREASONCODEID
			dfi.SetValueIfNotNull("BUSINESS_DONOTMAILREASONCODEID", objValue)
			objValue = Me.BUSINESS_DPC
			dfi.SetValueIfNotNull("BUSINESS_DPC", objValue)
			objValue = Me.BUSINESS_EMAILADDRESS
			dfi.SetValueIfNotNull("BUSINESS_EMAILADDRESS", objValue)
			objValue = Me.BUSINESS_EMAILADDRESSTYPECODEID
			dfi.SetValueIfNotNull("BUSINESS_EMAILADDRESSTYPECODEID", objValue)
			objValue = Me.BUSINESS_INDUSTRYCODEID
			dfi.SetValueIfNotNull("BUSINESS_INDUSTRYCODEID", objValue)
			objValue = Me.BUSINESS_LOOKUPID
			dfi.SetValueIfNotNull("BUSINESS_LOOKUPID", objValue)
			objValue = Me.BUSINESS_LOT
			dfi.SetValueIfNotNull("BUSINESS_LOT", objValue)
			objValue = Me.BUSINESS_NAME
			dfi.SetValueIfNotNull("BUSINESS_NAME", objValue)
			objValue = Me.BUSINESS_NUMEMPLOYEES
			dfi.SetValueIfNotNull("BUSINESS_NUMEMPLOYEES", objValue)
			objValue = Me.BUSINESS_NUMSUBSIDIARIES
			dfi.SetValueIfNotNull("BUSINESS_NUMSUBSIDIARIES", objValue)
			objValue = Me.BUSINESS_PARENTCORPID
			dfi.SetValueIfNotNull("BUSINESS_PARENTCORPID", objValue)
			objValue = Me.BUSINESS_PHONENUMBER
			dfi.SetValueIfNotNull("BUSINESS_PHONENUMBER", objValue)
			objValue = Me.BUSINESS_PHONE_COUNTRYID
			dfi.SetValueIfNotNull("BUSINESS_PHONE_COUNTRYID", objValue)
			objValue = Me.BUSINESS_PHONETYPECODEID
			dfi.SetValueIfNotNull("BUSINESS_PHONETYPECODEID", objValue)
			objValue = Me.BUSINESS_RELATIONSHIPTYPECODEID
			dfi.SetValueIfNotNull("BUSINESS_RELATIONSHIPTYPECODEID", objValue)
			objValue = Me.BUSINESS_RECIPROCALTYPECODEID
			dfi.SetValueIfNotNull("BUSINESS_RECIPROCALTYPECODEID", objValue)
			objValue = Me.BUSINESS_STATEID
			dfi.SetValueIfNotNull("BUSINESS_STATEID", objValue)
			objValue = Me.BUSINESS_WEBADDRESS
			dfi.SetValueIfNotNull("BUSINESS_WEBADDRESS", objValue)
			objValue = Me.BUSINESS_POSTCODE
			dfi.SetValueIfNotNull("BUSINESS_POSTCODE", objValue)
			' Each SIMPLELIST Guid is written under its own name, next to but separate from the
			' relationship fields written earlier.
			objValue = Me.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST
			dfi.SetValueIfNotNull("SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST", objValue)
			objValue = Me.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST
			dfi.SetValueIfNotNull("SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST", objValue)
			objValue = Me.BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST
			dfi.SetValueIfNotNull("BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST", objValue)
			objValue = Me.BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST
			dfi.SetValueIfNotNull("BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST", objValue)
			objValue = Me.BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS
			dfi.SetValueIfNotNull("BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS", objValue)
			' Always a value, never Nothing, because the field is a plain Decimal. It is 100
			' unless the caller or a load changed it.
			objValue = Me.BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR
			dfi.SetValueIfNotNull("BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR", objValue)
			objValue = Me.BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
			dfi.SetValueIfNotNull("BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", objValue)
			' For example, after BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR = 75.5D this boxes
			' 75.5D. Because the field is a plain Decimal, it cannot give Nothing.
			objValue = Me.BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR
			dfi.SetValueIfNotNull("BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR", objValue)
			objValue = Me.BUSINESS_PRIMARYRECOGNITIONTYPECODEID
			dfi.SetValueIfNotNull("BUSINESS_PRIMARYRECOGNITIONTYPECODEID", objValue)
			objValue = Me.BUSINESS_RECIPROCALRECOGNITIONTYPECODEID
			dfi.SetValueIfNotNull("BUSINESS_RECIPROCALRECOGNITIONTYPECODEID", objValue)
			' A Date? with no starting value, so a new object passes Nothing here.
			objValue = Me.BUSINESS_EMAILADDRESSSTARTDATE
			dfi.SetValueIfNotNull("BUSINESS_EMAILADDRESSSTARTDATE", objValue)
			objValue = Me.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS
			dfi.SetValueIfNotNull("SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS", objValue)
			' The spouse factors are boxed Decimals like the business ones, 100D unless changed.
			objValue = Me.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR
			dfi.SetValueIfNotNull("SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR", objValue)
			objValue = Me.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
			dfi.SetValueIfNotNull("SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", objValue)
			objValue = Me.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR
			dfi.SetValueIfNotNull("SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR", objValue)
			objValue = Me.SPOUSE_PRIMARYRECOGNITIONTYPECODEID
			dfi.SetValueIfNotNull("SPOUSE_PRIMARYRECOGNITIONTYPECODEID", objValue)
			objValue = Me.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID
			dfi.SetValueIfNotNull("SPOUSE_RECIPROCALRECOGNITIONTYPECODEID", objValue)
			objValue = Me.CONSTITUENT_SITES
			' Same conversion as ALTERNATELOOKUPIDS. A Nothing element raises
			' NullReferenceException.
			If objValue IsNot Nothing AndAlso objValue IsNot DBNull.Value Then
				Dim lst = New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				For Each objTypedItem As ConstituentUpdateBatchRowCommitAddFormData.CONSTITUENT_SITES_DATAITEM In objValue
					Dim objDfiTemp As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = objTypedItem.BuildDataFormItemForSave()
					lst.Add(objDfiTemp)
				Next
				objValue = lst.ToArray()
			End If
			dfi.SetValueIfNotNull("CONSTITUENT_SITES", objValue)
			' Boxed from a Guid?, so it is Nothing unless set or loaded.
			objValue = Me.BATCHOWNERID
			dfi.SetValueIfNotNull("BATCHOWNERID", objValue)
			objValue = Me.SPOUSE_ALTERNATELOOKUPIDS
			' Same conversion, using SPOUSE_ALTERNATELOOKUPIDS_DATAITEM. A Nothing element stops
			' the build.
			If objValue IsNot Nothing AndAlso objValue IsNot DBNull.Value Then
				Dim lst = New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				For Each objTypedItem As ConstituentUpdateBatchRowCommitAddFormData.SPOUSE_ALTERNATELOOKUPIDS_DATAITEM In objValue
					Dim objDfiTemp As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = objTypedItem.BuildDataFormItemForSave()
					lst.Add(objDfiTemp)
				Next
				objValue = lst.ToArray()
			End If
			dfi.SetValueIfNotNull("SPOUSE_ALTERNATELOOKUPIDS", objValue)
			' The last field written. Because every field is passed on each call, the returned
			' item holds the full field set of this class.
			objValue = Me.SPOUSE_IMPORTLOOKUPID
			dfi.SetValueIfNotNull("SPOUSE_IMPORTLOOKUPID", objValue)
			' The caller receives the item built here. ToDataFormItem returns it unchanged.
			Return dfi
		End Function

		''' <summary>
		''' Routes the base-class call to SetValues, so a Nothing item is ignored here as well.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			' Because this is an override, any base-class path that hands a DataFormItem to this
			' object runs the same merge as the constructors.
			SetValues(dataFormItem)
		End Sub


		''' <summary>
		''' Represents an item in the ALTERNATELOOKUPIDS data list.
		''' </summary>
		Public NotInheritable class ALTERNATELOOKUPIDS_DATAITEM
			''' <summary>
			''' The three fields have no initializers, so a new ALTERNATELOOKUPIDS_DATAITEM saves
			''' all three as Nothing until set or loaded.
			''' </summary>
			Private _ALTERNATELOOKUPIDTYPECODEID As Nullable(Of System.Guid)
			Private _ALTERNATELOOKUPID As String
			''' <summary>
			''' This field is a Guid, while ALTERNATELOOKUPID is text, so the two are read through
			''' different locals in SetValues.
			''' </summary>
			Private _ORIGINALALTERNATELOOKUPID As Nullable(Of System.Guid)
			Public Property ALTERNATELOOKUPIDTYPECODEID As Nullable(Of System.Guid)
				Get
					Return Me._ALTERNATELOOKUPIDTYPECODEID
				End Get
				Set(ByVal value As Nullable(Of System.Guid))
					Me._ALTERNATELOOKUPIDTYPECODEID = value
				End Set
			End Property
			Public Property ALTERNATELOOKUPID As String
				Get
					Return Me._ALTERNATELOOKUPID
				End Get
				Set(ByVal value As String)
					Me._ALTERNATELOOKUPID = value
				End Set
			End Property
			Public Property ORIGINALALTERNATELOOKUPID As Nullable(Of System.Guid)
				Get
					Return Me._ORIGINALALTERNATELOOKUPID
				End Get
				Set(ByVal value As Nullable(Of System.Guid))
					Me._ORIGINALALTERNATELOOKUPID = value
				End Set
			End Property
		''' <summary>
		''' dfi must not be Nothing, because the first lookup uses it with no check. As in the outer
		''' SetValues, only fields present in dfi are assigned.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim objValue As Object = Nothing
			Dim formFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim strValue As String = Nothing
			Dim blnValue As Boolean = Nothing
			Dim byteValue As Byte = Nothing
			Dim dtmValue As DateTime? = Nothing
			Dim gdValue As System.Guid = Nothing
			gdValue = System.Guid.Empty
			' Reads the type code, then the text, then the original Guid. A failed lookup leaves
			' each one as it was.
			If dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPIDTYPECODEID", gdValue) Then
				Me.ALTERNATELOOKUPIDTYPECODEID = gdValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPID", strValue) Then
				Me.ALTERNATELOOKUPID = strValue
			End If
			gdValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ORIGINALALTERNATELOOKUPID", gdValue) Then
				' Read through gdValue, reset to Guid.Empty just before. Nothing in this method
				' compares it with ALTERNATELOOKUPID or derives one from the other.
				Me.ORIGINALALTERNATELOOKUPID = gdValue
			End If
		End Sub
		''' <summary>
		''' Builds a new item from the three fields. A field left Nothing reaches SetValueIfNotNull
		''' as Nothing.
		''' </summary>
		Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			' Same three literals, in the same order as the reads.
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
			Dim objValue As Object = Nothing
			objValue = Me.ALTERNATELOOKUPIDTYPECODEID
			dfi.SetValueIfNotNull("ALTERNATELOOKUPIDTYPECODEID", objValue)
			objValue = Me.ALTERNATELOOKUPID
			dfi.SetValueIfNotNull("ALTERNATELOOKUPID", objValue)
			objValue = Me.ORIGINALALTERNATELOOKUPID
			dfi.SetValueIfNotNull("ORIGINALALTERNATELOOKUPID", objValue)
			Return dfi
		End Function
		End Class

		''' <summary>
		''' Represents an item in the SECURITYATTRIBUTES data list.
		''' </summary>
		Public NotInheritable class SECURITYATTRIBUTES_DATAITEM
			''' <summary>
			''' The only field of this item. A new item therefore saves a single Nothing under
			''' CONSTIT_SECURITY_ATTRIBUTEID.
			''' </summary>
			Private _CONSTIT_SECURITY_ATTRIBUTEID As Nullable(Of System.Guid)
			Public Property CONSTIT_SECURITY_ATTRIBUTEID As Nullable(Of System.Guid)
				Get
					Return Me._CONSTIT_SECURITY_ATTRIBUTEID
				End Get
				Set(ByVal value As Nullable(Of System.Guid))
					Me._CONSTIT_SECURITY_ATTRIBUTEID = value
				End Set
			End Property
		''' <summary>
		''' dfi must not be Nothing. A successful read always stores a Guid value here, never
		''' Nothing.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim objValue As Object = Nothing
			Dim formFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim strValue As String = Nothing
			Dim blnValue As Boolean = Nothing
			Dim byteValue As Byte = Nothing
			Dim dtmValue As DateTime? = Nothing
			Dim gdValue As System.Guid = Nothing
			gdValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CONSTIT_SECURITY_ATTRIBUTEID", gdValue) Then
				Me.CONSTIT_SECURITY_ATTRIBUTEID = gdValue
			End If
		End Sub
		''' <summary>
		''' A CONSTIT_SECURITY_ATTRIBUTEID left as Nothing is passed on as Nothing.
		''' </summary>
		Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
			Dim objValue As Object = Nothing
			objValue = Me.CONSTIT_SECURITY_ATTRIBUTEID
			dfi.SetValueIfNotNull("CONSTIT_SECURITY_ATTRIBUTEID", objValue)
			Return dfi
		End Function
		End Class

		''' <summary>
		''' Represents an item in the INTERESTS data list.
		''' </summary>
		Public NotInheritable class INTERESTS_DATAITEM
			''' <summary>
			''' No initializers, so a new interest item saves Nothing for both the code id and the
			''' note.
			''' </summary>
			Private _CONSTITUENTINTERESTCODEID As Nullable(Of System.Guid)
			Private _NOTE As String
			Public Property CONSTITUENTINTERESTCODEID As Nullable(Of System.Guid)
				Get
					Return Me._CONSTITUENTINTERESTCODEID
				End Get
				Set(ByVal value As Nullable(Of System.Guid))
					Me._CONSTITUENTINTERESTCODEID = value
				End Set
			End Property
			Public Property NOTE As String
				Get
					Return Me._NOTE
				End Get
				Set(ByVal value As String)
					Me._NOTE = value
				End Set
			End Property
		''' <summary>
		''' dfi must not be Nothing. A NOTE missing from dfi keeps its current text.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim objValue As Object = Nothing
			Dim formFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim strValue As String = Nothing
			Dim blnValue As Boolean = Nothing
			Dim byteValue As Byte = Nothing
			Dim dtmValue As DateTime? = Nothing
			Dim gdValue As System.Guid = Nothing
			gdValue = System.Guid.Empty
			' The code id comes through the Guid local, so once it is read it holds a value even
			' when that value is Guid.Empty.
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTINTERESTCODEID", gdValue) Then
				Me.CONSTITUENTINTERESTCODEID = gdValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("NOTE", strValue) Then
				Me.NOTE = strValue
			End If
		End Sub
		''' <summary>
		''' Two fields, the code id and then the note, each passed as it stands.
		''' </summary>
		Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
			Dim objValue As Object = Nothing
			objValue = Me.CONSTITUENTINTERESTCODEID
			dfi.SetValueIfNotNull("CONSTITUENTINTERESTCODEID", objValue)
			objValue = Me.NOTE
			dfi.SetValueIfNotNull("NOTE", objValue)
			Return dfi
		End Function
		End Class

		''' <summary>
		''' Represents an item in the ADDRESSES data list.
		''' </summary>
		Public NotInheritable class ADDRESSES_DATAITEM
			''' <summary>
			''' ID and ADDRESSID are separate Guid? fields, and both are saved. Nothing in this item
			''' sets one from the other.
			''' </summary>
			Private _ID As Nullable(Of System.Guid)
			Private _ADDRESSID As Nullable(Of System.Guid)
			Private _ADDRESSTYPECODEID As Nullable(Of System.Guid)
			Private _COUNTRYID As Nullable(Of System.Guid)
			Private _ADDRESSBLOCK As String
			Private _CITY As String
			Private _STATEID As Nullable(Of System.Guid)
			Private _POSTCODE As String
			''' <summary>
			''' The two historical dates are Date? with no initializer. Unlike STARTDATE and ENDDATE
			''' they are boxed on save, not turned into strings.
			''' </summary>
			Private _HISTORICALSTARTDATE As Nullable(Of Date)
			Private _HISTORICALENDDATE As Nullable(Of Date)
			''' <summary>
			''' Unlike the outer class's flags, these address Booleans have no initializer, so a new
			''' address saves Nothing for each until it is set or loaded.
			''' </summary>
			Private _ISPRIMARY As Nullable(Of Boolean)
			Private _DONOTMAIL As Nullable(Of Boolean)
			Private _DONOTMAILREASONCODEID As Nullable(Of System.Guid)
			Private _UPDATEHOUSEHOLD As Nullable(Of Boolean)
			''' <summary>
			''' Neither field has an initializer, and BuildDataFormItemForSave calls ToStorageString
			''' on both with no check.
			''' </summary>
			Private _STARTDATE As MonthDay
			Private _ENDDATE As MonthDay
			Private _INFOSOURCECODEID As Nullable(Of System.Guid)
			Private _COUNTYCODEID As Nullable(Of System.Guid)
			Private _DPC As String
			Private _CART As String
			Private _LOT As String
			''' <summary>
			''' The district and region code ids are plain Guid? fields, each loaded and saved on
			''' its own.
			''' </summary>
			Private _REGIONCODEID As Nullable(Of System.Guid)
			Private _CONGRESSIONALDISTRICTCODEID As Nullable(Of System.Guid)
			Private _STATEHOUSEDISTRICTCODEID As Nullable(Of System.Guid)
			Private _STATESENATEDISTRICTCODEID As Nullable(Of System.Guid)
			Private _LOCALPRECINCTCODEID As Nullable(Of System.Guid)
			''' <summary>
			''' Starts at 0, so it is sent as 0 unless set to Nothing. The other Nullable fields of
			''' an address start as Nothing.
			''' </summary>
			Private _CERTIFICATIONDATA As Nullable(Of Integer) = CType(0, Nullable(Of Integer))
			''' <summary>
			''' A Date? read through the Nullable local, so a load may set it back to Nothing.
			''' </summary>
			Private _LASTVALIDATIONATTEMPTDATE As Nullable(Of Date)
			Private _OMITFROMVALIDATION As Nullable(Of Boolean)
			Private _VALIDATIONMESSAGE As String
			''' <summary>
			''' SEQUENCE has no starting value. A missing field leaves it Nothing, and Nothing is
			''' what gets sent.
			''' </summary>
			Private _SEQUENCE As Nullable(Of Integer)
			Private _INFOSOURCECOMMENTS As String
			Public Property ID As Nullable(Of System.Guid)
				Get
					Return Me._ID
				End Get
				Set(ByVal value As Nullable(Of System.Guid))
					Me._ID = value
				End Set
			End Property
			Public Property ADDRESSID As Nullable(Of System.Guid)
				Get
					Return Me._ADDRESSID
				End Get
				Set(ByVal value As Nullable(Of System.Guid))
					Me._ADDRESSID = value
				End Set
			End Property
			Public Property ADDRESSTYPECODEID As Nullable(Of System.Guid)
				Get
					Return Me._ADDRESSTYPECODEID
				End Get
				Set(ByVal value As Nullable(Of System.Guid))
					Me._ADDRESSTYPECODEID = value
				End Set
			End Property
			Public Property COUNTRYID As Nullable(Of System.Guid)
				Get
					Return Me._COUNTRYID
				End Get
				Set(ByVal value As Nullable(Of System.Guid))
					Me._COUNTRYID = value
				End Set
			End Property
			Public Property ADDRESSBLOCK As String
				Get
					Return Me._ADDRESSBLOCK
				End Get
				Set(ByVal value As String)
					Me._ADDRESSBLOCK = value
				End Set
			End Property
			Public Property CITY As String
				Get
					Return Me._CITY
				End Get
				Set(ByVal value As String)
					Me._CITY = value
				End Set
			End Property
			Public Property STATEID As Nullable(Of System.Guid)
				Get
					Return Me._STATEID
				End Get
				Set(ByVal value As Nullable(Of System.Guid))
					Me._STATEID = value
				End Set
			End Property
			Public Property POSTCODE As String
				Get
					Return Me._POSTCODE
				End Get
				Set(ByVal value As String)
					Me._POSTCODE = value
				End Set
			End Property
			Public Property HISTORICALSTARTDATE As Nullable(Of Date)
				Get
					Return Me._HISTORICALSTARTDATE
				End Get
				Set(ByVal value As Nullable(Of Date))
					Me._HISTORICALSTARTDATE = value
				End Set
			End Property
			Public Property HISTORICALENDDATE As Nullable(Of Date)
				Get
					Return Me._HISTORICALENDDATE
				End Get
				Set(ByVal value As Nullable(Of Date))
					Me._HISTORICALENDDATE = value
				End Set
			End Property
			Public Property ISPRIMARY As Nullable(Of Boolean)
				Get
					Return Me._ISPRIMARY
				End Get
				Set(ByVal value As Nullable(Of Boolean))
					Me._ISPRIMARY = value
				End Set
			End Property
			Public Property DONOTMAIL As Nullable(Of Boolean)
				Get
					Return Me._DONOTMAIL
				End Get
				Set(ByVal value As Nullable(Of Boolean))
					Me._DONOTMAIL = value
				End Set
			End Property
			Public Property DONOTMAILREASONCODEID As Nullable(Of System.Guid)
				Get
					Return Me._DONOTMAILREASONCODEID
				End Get
				Set(ByVal value As Nullable(Of System.Guid))
					Me._DONOTMAILREASONCODEID = value
				End Set
			End Property
			Public Property UPDATEHOUSEHOLD As Nullable(Of Boolean)
				Get
					Return Me._UPDATEHOUSEHOLD
				End Get
				Set(ByVal value As Nullable(Of Boolean))
					Me._UPDATEHOUSEHOLD = value
				End Set
			End Property
			Public Property STARTDATE As MonthDay
				Get
					Return Me._STARTDATE
				End Get
				Set(ByVal value As MonthDay)
					Me._STARTDATE = value
				End Set
			End Property
			Public Property ENDDATE As MonthDay
				Get
					Return Me._ENDDATE
				End Get
				Set(ByVal value As MonthDay)
					Me._ENDDATE = value
				End Set
			End Property
			Public Property INFOSOURCECODEID As Nullable(Of System.Guid)
				Get
					Return Me._INFOSOURCECODEID
				End Get
				Set(ByVal value As Nullable(Of System.Guid))
					Me._INFOSOURCECODEID = value
				End Set
			End Property
			Public Property COUNTYCODEID As Nullable(Of System.Guid)
				Get
					Return Me._COUNTYCODEID
				End Get
				Set(ByVal value As Nullable(Of System.Guid))
					Me._COUNTYCODEID = value
				End Set
			End Property
			Public Property DPC As String
				Get
					Return Me._DPC
				End Get
				Set(ByVal value As String)
					Me._DPC = value
				End Set
			End Property
			Public Property CART As String
				Get
					Return Me._CART
				End Get
				Set(ByVal value As String)
					Me._CART = value
				End Set
			End Property
			Public Property LOT As String
				Get
					Return Me._LOT
				End Get
				Set(ByVal value As String)
					Me._LOT = value
				End Set
			End Property
			Public Property REGIONCODEID As Nullable(Of System.Guid)
				Get
					Return Me._REGIONCODEID
				End Get
				Set(ByVal value As Nullable(Of System.Guid))
					Me._REGIONCODEID = value
				End Set
			End Property
			Public Property CONGRESSIONALDISTRICTCODEID As Nullable(Of System.Guid)
				Get
					Return Me._CONGRESSIONALDISTRICTCODEID
				End Get
				Set(ByVal value As Nullable(Of System.Guid))
					Me._CONGRESSIONALDISTRICTCODEID = value
				End Set
			End Property
			Public Property STATEHOUSEDISTRICTCODEID As Nullable(Of System.Guid)
				Get
					Return Me._STATEHOUSEDISTRICTCODEID
				End Get
				Set(ByVal value As Nullable(Of System.Guid))
					Me._STATEHOUSEDISTRICTCODEID = value
				End Set
			End Property
			Public Property STATESENATEDISTRICTCODEID As Nullable(Of System.Guid)
				Get
					Return Me._STATESENATEDISTRICTCODEID
				End Get
				Set(ByVal value As Nullable(Of System.Guid))
					Me._STATESENATEDISTRICTCODEID = value
				End Set
			End Property
			Public Property LOCALPRECINCTCODEID As Nullable(Of System.Guid)
				Get
					Return Me._LOCALPRECINCTCODEID
				End Get
				Set(ByVal value As Nullable(Of System.Guid))
					Me._LOCALPRECINCTCODEID = value
				End Set
			End Property
			Public Property CERTIFICATIONDATA As Nullable(Of Integer)
				Get
					Return Me._CERTIFICATIONDATA
				End Get
				Set(ByVal value As Nullable(Of Integer))
					Me._CERTIFICATIONDATA = value
				End Set
			End Property
			Public Property LASTVALIDATIONATTEMPTDATE As Nullable(Of Date)
				Get
					Return Me._LASTVALIDATIONATTEMPTDATE
				End Get
				Set(ByVal value As Nullable(Of Date))
					Me._LASTVALIDATIONATTEMPTDATE = value
				End Set
			End Property
			Public Property OMITFROMVALIDATION As Nullable(Of Boolean)
				Get
					Return Me._OMITFROMVALIDATION
				End Get
				Set(ByVal value As Nullable(Of Boolean))
					Me._OMITFROMVALIDATION = value
				End Set
			End Property
			Public Property VALIDATIONMESSAGE As String
				Get
					Return Me._VALIDATIONMESSAGE
				End Get
				Set(ByVal value As String)
					Me._VALIDATIONMESSAGE = value
				End Set
			End Property
			Public Property SEQUENCE As Nullable(Of Integer)
				Get
					Return Me._SEQUENCE
				End Get
				Set(ByVal value As Nullable(Of Integer))
					Me._SEQUENCE = value
				End Set
			End Property
			Public Property INFOSOURCECOMMENTS As String
				Get
					Return Me._INFOSOURCECOMMENTS
				End Get
				Set(ByVal value As String)
					Me._INFOSOURCECOMMENTS = value
				End Set
			End Property
		''' <summary>
		''' Same merge rules as the outer SetValues: absent fields keep their values, and dfi must
		''' not be Nothing.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim objValue As Object = Nothing
			Dim formFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim strValue As String = Nothing
			Dim blnValue As Boolean = Nothing
			Dim byteValue As Byte = Nothing
			Dim dtmValue As DateTime? = Nothing
			Dim gdValue As System.Guid = Nothing
			gdValue = System.Guid.Empty
			' The address fields are read in declaration order, each on its own. The order has no
			' effect on the result, because no read depends on another.
			If dfi.TryGetValueForPropertyAssignment("ID", gdValue) Then
				Me.ID = gdValue
			End If
			gdValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESSID", gdValue) Then
				Me.ADDRESSID = gdValue
			End If
			gdValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ADDRESSTYPECODEID", gdValue) Then
				Me.ADDRESSTYPECODEID = gdValue
			End If
			gdValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("COUNTRYID", gdValue) Then
				Me.COUNTRYID = gdValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESSBLOCK", strValue) Then
				Me.ADDRESSBLOCK = strValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("CITY", strValue) Then
				Me.CITY = strValue
			End If
			gdValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("STATEID", gdValue) Then
				Me.STATEID = gdValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("POSTCODE", strValue) Then
				Me.POSTCODE = strValue
			End If
			' Both historical dates go through the Nullable local, so a successful read may store
			' Nothing.
			If dfi.TryGetValueForPropertyAssignment("HISTORICALSTARTDATE", dtmValue) Then
				Me.HISTORICALSTARTDATE = dtmValue
			End If
			If dfi.TryGetValueForPropertyAssignment("HISTORICALENDDATE", dtmValue) Then
				Me.HISTORICALENDDATE = dtmValue
			End If
			' Reset so this read does not start from a value left by an earlier field. A failed
			' lookup leaves ISPRIMARY as it was.
			blnValue = False
			If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", blnValue) Then
				Me.ISPRIMARY = blnValue
			End If
			blnValue = False
			If dfi.TryGetValueForPropertyAssignment("DONOTMAIL", blnValue) Then
				Me.DONOTMAIL = blnValue
			End If
			gdValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("DONOTMAILREASONCODEID", gdValue) Then
				Me.DONOTMAILREASONCODEID = gdValue
			End If
			blnValue = False
			If dfi.TryGetValueForPropertyAssignment("UPDATEHOUSEHOLD", blnValue) Then
				Me.UPDATEHOUSEHOLD = blnValue
			End If
			' A month-day value arrives as text, which is parsed by DataListStringValueToMonthDay,
			' or as an object cast to MonthDay. Nothing and DBNull are skipped.
			objValue = Nothing
			formFieldValue = Nothing
			If dfi.TryGetValue("STARTDATE", formFieldValue) Then
				If formFieldValue IsNot Nothing Then
					objValue = formFieldValue.Value
					If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
						If TypeOf objValue Is String Then
							' A text value is parsed by DataListStringValueToMonthDay. A STARTDATE
							' saved by this item's ToStorageString call comes back through this
							' branch.
							Me.STARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(objValue,String))
						Else
							' A value that is neither text nor convertible to MonthDay raises
							' InvalidCastException and ends the load of this address.
							Me.STARTDATE = CType(objValue, MonthDay)
						End If
					End If
				End If
			End If
			objValue = Nothing
			formFieldValue = Nothing
			' Same conversion as STARTDATE. The two month-day fields are not checked against each
			' other.
			If dfi.TryGetValue("ENDDATE", formFieldValue) Then
				If formFieldValue IsNot Nothing Then
					objValue = formFieldValue.Value
					If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
						If TypeOf objValue Is String Then
							Me.ENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(objValue,String))
						Else
							Me.ENDDATE = CType(objValue, MonthDay)
						End If
					End If
				End If
			End If
			gdValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("INFOSOURCECODEID", gdValue) Then
				Me.INFOSOURCECODEID = gdValue
			End If
			gdValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("COUNTYCODEID", gdValue) Then
				Me.COUNTYCODEID = gdValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("DPC", strValue) Then
				Me.DPC = strValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("CART", strValue) Then
				Me.CART = strValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("LOT", strValue) Then
				Me.LOT = strValue
			End If
			gdValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("REGIONCODEID", gdValue) Then
				Me.REGIONCODEID = gdValue
			End If
			gdValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CONGRESSIONALDISTRICTCODEID", gdValue) Then
				Me.CONGRESSIONALDISTRICTCODEID = gdValue
			End If
			gdValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("STATEHOUSEDISTRICTCODEID", gdValue) Then
				Me.STATEHOUSEDISTRICTCODEID = gdValue
			End If
			gdValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("STATESENATEDISTRICTCODEID", gdValue) Then
				Me.STATESENATEDISTRICTCODEID = gdValue
			End If
			gdValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("LOCALPRECINCTCODEID", gdValue) Then
				Me.LOCALPRECINCTCODEID = gdValue
			End If
			' Same text-or-number handling as the counts on the outer class. Nothing or DBNull
			' keeps the starting 0.
			objValue = Nothing
			formFieldValue = Nothing
			If dfi.TryGetValue("CERTIFICATIONDATA", formFieldValue) Then
				If formFieldValue IsNot Nothing Then
					objValue = formFieldValue.Value
					If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
						If TypeOf objValue Is String Then
							' For example, text is parsed by DataListStringValueToInt, and a boxed
							' Integer 3 takes the other branch and becomes 3.
							Me.CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CType(objValue,String))
						Else
							Me.CERTIFICATIONDATA = CType(objValue, Integer?)
						End If
					End If
				End If
			End If
			' Goes through dtmValue, which is shared with the two historical date reads above.
			If dfi.TryGetValueForPropertyAssignment("LASTVALIDATIONATTEMPTDATE", dtmValue) Then
				Me.LASTVALIDATIONATTEMPTDATE = dtmValue
			End If
			blnValue = False
			If dfi.TryGetValueForPropertyAssignment("OMITFROMVALIDATION", blnValue) Then
				Me.OMITFROMVALIDATION = blnValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("VALIDATIONMESSAGE", strValue) Then
				Me.VALIDATIONMESSAGE = strValue
			End If
			objValue = Nothing
			formFieldValue = Nothing
			' Text is parsed by DataListStringValueToInt, and a boxed number is cast to Integer?.
			If dfi.TryGetValue("SEQUENCE", formFieldValue) Then
				If formFieldValue IsNot Nothing Then
					objValue = formFieldValue.Value
					If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
						If TypeOf objValue Is String Then
							Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CType(objValue,String))
						Else
							Me.SEQUENCE = CType(objValue, Integer?)
						End If
					End If
				End If
			End If
			strValue = Nothing
			' The last address read. It is reached only if none of the casts above raised an
			' exception.
			If dfi.TryGetValueForPropertyAssignment("INFOSOURCECOMMENTS", strValue) Then
				Me.INFOSOURCECOMMENTS = strValue
			End If
		End Sub
		''' <summary>
		''' Writes all address fields in declaration order. Nullable fields with no value reach
		''' SetValueIfNotNull as Nothing.
		''' </summary>
		Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
			Dim objValue As Object = Nothing
			' Writes the same literals that SetValues reads, so a built item loaded into a new
			' ADDRESSES_DATAITEM restores every field.
			objValue = Me.ID
			dfi.SetValueIfNotNull("ID", objValue)
			objValue = Me.ADDRESSID
			dfi.SetValueIfNotNull("ADDRESSID", objValue)
			objValue = Me.ADDRESSTYPECODEID
			dfi.SetValueIfNotNull("ADDRESSTYPECODEID", objValue)
			objValue = Me.COUNTRYID
			dfi.SetValueIfNotNull("COUNTRYID", objValue)
			objValue = Me.ADDRESSBLOCK
			dfi.SetValueIfNotNull("ADDRESSBLOCK", objValue)
			objValue = Me.CITY
			dfi.SetValueIfNotNull("CITY", objValue)
			objValue = Me.STATEID
			dfi.SetValueIfNotNull("STATEID", objValue)
			objValue = Me.POSTCODE
			dfi.SetValueIfNotNull("POSTCODE", objValue)
			objValue = Me.HISTORICALSTARTDATE
			dfi.SetValueIfNotNull("HISTORICALSTARTDATE", objValue)
			objValue = Me.HISTORICALENDDATE
			dfi.SetValueIfNotNull("HISTORICALENDDATE", objValue)
			objValue = Me.ISPRIMARY
			dfi.SetValueIfNotNull("ISPRIMARY", objValue)
			objValue = Me.DONOTMAIL
			dfi.SetValueIfNotNull("DONOTMAIL", objValue)
			objValue = Me.DONOTMAILREASONCODEID
			dfi.SetValueIfNotNull("DONOTMAILREASONCODEID", objValue)
			objValue = Me.UPDATEHOUSEHOLD
			dfi.SetValueIfNotNull("UPDATEHOUSEHOLD", objValue)
			' ToStorageString always gives a string, so STARTDATE and ENDDATE are always sent.
			objValue = Me.STARTDATE.ToStorageString()
			dfi.SetValueIfNotNull("STARTDATE", objValue)
			objValue = Me.ENDDATE.ToStorageString()
			dfi.SetValueIfNotNull("ENDDATE", objValue)
			objValue = Me.INFOSOURCECODEID
			dfi.SetValueIfNotNull("INFOSOURCECODEID", objValue)
			objValue = Me.COUNTYCODEID
			dfi.SetValueIfNotNull("COUNTYCODEID", objValue)
			objValue = Me.DPC
			dfi.SetValueIfNotNull("DPC", objValue)
			objValue = Me.CART
			dfi.SetValueIfNotNull("CART", objValue)
			objValue = Me.LOT
			dfi.SetValueIfNotNull("LOT", objValue)
			objValue = Me.REGIONCODEID
			dfi.SetValueIfNotNull("REGIONCODEID", objValue)
			objValue = Me.CONGRESSIONALDISTRICTCODEID
			dfi.SetValueIfNotNull("CONGRESSIONALDISTRICTCODEID", objValue)
			objValue = Me.STATEHOUSEDISTRICTCODEID
			dfi.SetValueIfNotNull("STATEHOUSEDISTRICTCODEID", objValue)
			objValue = Me.STATESENATEDISTRICTCODEID
			dfi.SetValueIfNotNull("STATESENATEDISTRICTCODEID", objValue)
			objValue = Me.LOCALPRECINCTCODEID
			dfi.SetValueIfNotNull("LOCALPRECINCTCODEID", objValue)
			objValue = Me.CERTIFICATIONDATA
			dfi.SetValueIfNotNull("CERTIFICATIONDATA", objValue)
			objValue = Me.LASTVALIDATIONATTEMPTDATE
			dfi.SetValueIfNotNull("LASTVALIDATIONATTEMPTDATE", objValue)
			objValue = Me.OMITFROMVALIDATION
			dfi.SetValueIfNotNull("OMITFROMVALIDATION", objValue)
			objValue = Me.VALIDATIONMESSAGE
			dfi.SetValueIfNotNull("VALIDATIONMESSAGE", objValue)
			' SEQUENCE has no starting value, so it is passed as Nothing unless it was set or
			' loaded.
			objValue = Me.SEQUENCE
			dfi.SetValueIfNotNull("SEQUENCE", objValue)
			objValue = Me.INFOSOURCECOMMENTS
			dfi.SetValueIfNotNull("INFOSOURCECOMMENTS", objValue)
			Return dfi
		End Function
		End Class

		''' <summary>
		''' Represents an item in the PHONES data list.
		''' </summary>
		Public NotInheritable class PHONES_DATAITEM
			''' <summary>
			''' The phone's type code, number and country start as Nothing. ISPRIMARY, DONOTCALL and
			''' UPDATEHOUSEHOLD have no initializer either.
			''' </summary>
			Private _PHONETYPECODEID As Nullable(Of System.Guid)
			Private _NUMBER As String
			Private _COUNTRYID As Nullable(Of System.Guid)
			Private _ISPRIMARY As Nullable(Of Boolean)
			''' <summary>
			''' Given a starting value because BuildDataFormItemForSave calls ToStorageString on
			''' both seasonal dates with no check.
			''' </summary>
			Private _SEASONALSTARTDATE As MonthDay = CType("0000", MonthDay)
			Private _SEASONALENDDATE As MonthDay = CType("0000", MonthDay)
			Private _DONOTCALL As Nullable(Of Boolean)
			Private _UPDATEHOUSEHOLD As Nullable(Of Boolean)
			''' <summary>
			''' Integer? with no initializer, loaded with the same text-or-number conversion as the
			''' address SEQUENCE.
			''' </summary>
			Private _SEQUENCE As Nullable(Of Integer)
			''' <summary>
			''' The call times have no initializer. They are read as text through
			''' DataListStringValueToHourMinute or cast to HourMinute, and are written with
			''' ToStorageString.
			''' </summary>
			Private _STARTTIME As HourMinute
			Private _ENDTIME As HourMinute
			''' <summary>
			''' A Date?, distinct from the MonthDay SEASONALSTARTDATE. The two use different
			''' conversions on load and on save.
			''' </summary>
			Private _STARTDATE As Nullable(Of Date)
			Private _ENDDATE As Nullable(Of Date)
			Public Property PHONETYPECODEID As Nullable(Of System.Guid)
				Get
					Return Me._PHONETYPECODEID
				End Get
				Set(ByVal value As Nullable(Of System.Guid))
					Me._PHONETYPECODEID = value
				End Set
			End Property
			Public Property NUMBER As String
				Get
					Return Me._NUMBER
				End Get
				Set(ByVal value As String)
					Me._NUMBER = value
				End Set
			End Property
			Public Property COUNTRYID As Nullable(Of System.Guid)
				Get
					Return Me._COUNTRYID
				End Get
				Set(ByVal value As Nullable(Of System.Guid))
					Me._COUNTRYID = value
				End Set
			End Property
			Public Property ISPRIMARY As Nullable(Of Boolean)
				Get
					Return Me._ISPRIMARY
				End Get
				Set(ByVal value As Nullable(Of Boolean))
					Me._ISPRIMARY = value
				End Set
			End Property
			Public Property SEASONALSTARTDATE As MonthDay
				Get
					Return Me._SEASONALSTARTDATE
				End Get
				Set(ByVal value As MonthDay)
					Me._SEASONALSTARTDATE = value
				End Set
			End Property
			Public Property SEASONALENDDATE As MonthDay
				Get
					Return Me._SEASONALENDDATE
				End Get
				Set(ByVal value As MonthDay)
					Me._SEASONALENDDATE = value
				End Set
			End Property
			Public Property DONOTCALL As Nullable(Of Boolean)
				Get
					Return Me._DONOTCALL
				End Get
				Set(ByVal value As Nullable(Of Boolean))
					Me._DONOTCALL = value
				End Set
			End Property
			Public Property UPDATEHOUSEHOLD As Nullable(Of Boolean)
				Get
					Return Me._UPDATEHOUSEHOLD
				End Get
				Set(ByVal value As Nullable(Of Boolean))
					Me._UPDATEHOUSEHOLD = value
				End Set
			End Property
			Public Property SEQUENCE As Nullable(Of Integer)
				Get
					Return Me._SEQUENCE
				End Get
				Set(ByVal value As Nullable(Of Integer))
					Me._SEQUENCE = value
				End Set
			End Property
			Public Property STARTTIME As HourMinute
				Get
					Return Me._STARTTIME
				End Get
				Set(ByVal value As HourMinute)
					Me._STARTTIME = value
				End Set
			End Property
			Public Property ENDTIME As HourMinute
				Get
					Return Me._ENDTIME
				End Get
				Set(ByVal value As HourMinute)
					Me._ENDTIME = value
				End Set
			End Property
			Public Property STARTDATE As Nullable(Of Date)
				Get
					Return Me._STARTDATE
				End Get
				Set(ByVal value As Nullable(Of Date))
					Me._STARTDATE = value
				End Set
			End Property
			Public Property ENDDATE As Nullable(Of Date)
				Get
					Return Me._ENDDATE
				End Get
				Set(ByVal value As Nullable(Of Date))
					Me._ENDDATE = value
				End Set
			End Property
		''' <summary>
		''' dfi must not be Nothing. A field missing from dfi keeps its current value.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim objValue As Object = Nothing
			Dim formFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim strValue As String = Nothing
			Dim blnValue As Boolean = Nothing
			Dim byteValue As Byte = Nothing
			Dim dtmValue As DateTime? = Nothing
			Dim gdValue As System.Guid = Nothing
			gdValue = System.Guid.Empty
			' The Guid and Boolean reads that start this method follow the same reset-then-lookup
			' pattern as the outer class.
			If dfi.TryGetValueForPropertyAssignment("PHONETYPECODEID", gdValue) Then
				Me.PHONETYPECODEID = gdValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("NUMBER", strValue) Then
				Me.NUMBER = strValue
			End If
			gdValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("COUNTRYID", gdValue) Then
				Me.COUNTRYID = gdValue
			End If
			blnValue = False
			If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", blnValue) Then
				Me.ISPRIMARY = blnValue
			End If
			objValue = Nothing
			formFieldValue = Nothing
			' Same month-day conversion as on addresses. Nothing or DBNull keeps the starting
			' value.
			If dfi.TryGetValue("SEASONALSTARTDATE", formFieldValue) Then
				If formFieldValue IsNot Nothing Then
					objValue = formFieldValue.Value
					If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
						If TypeOf objValue Is String Then
							' Text goes through DataListStringValueToMonthDay, so a value this
							' item saved with ToStorageString returns through this branch.
							Me.SEASONALSTARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(objValue,String))
						Else
							Me.SEASONALSTARTDATE = CType(objValue, MonthDay)
						End If
					End If
				End If
			End If
			objValue = Nothing
			formFieldValue = Nothing
			If dfi.TryGetValue("SEASONALENDDATE", formFieldValue) Then
				If formFieldValue IsNot Nothing Then
					objValue = formFieldValue.Value
					If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
						If TypeOf objValue Is String Then
							Me.SEASONALENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(objValue,String))
						Else
							Me.SEASONALENDDATE = CType(objValue, MonthDay)
						End If
					End If
				End If
			End If
			blnValue = False
			If dfi.TryGetValueForPropertyAssignment("DONOTCALL", blnValue) Then
				Me.DONOTCALL = blnValue
			End If
			blnValue = False
			If dfi.TryGetValueForPropertyAssignment("UPDATEHOUSEHOLD", blnValue) Then
				Me.UPDATEHOUSEHOLD = blnValue
			End If
			objValue = Nothing
			formFieldValue = Nothing
			' Same text-or-number handling as SEQUENCE on addresses.
			If dfi.TryGetValue("SEQUENCE", formFieldValue) Then
				If formFieldValue IsNot Nothing Then
					objValue = formFieldValue.Value
					If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
						If TypeOf objValue Is String Then
							Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CType(objValue,String))
						Else
							Me.SEQUENCE = CType(objValue, Integer?)
						End If
					End If
				End If
			End If
			objValue = Nothing
			formFieldValue = Nothing
			' Text goes through DataListStringValueToHourMinute, and any other object is cast to
			' HourMinute. A value that fits neither raises InvalidCastException.
			If dfi.TryGetValue("STARTTIME", formFieldValue) Then
				If formFieldValue IsNot Nothing Then
					objValue = formFieldValue.Value
					If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
						If TypeOf objValue Is String Then
							' A call time saved by this item's ToStorageString comes back as text
							' and is parsed here.
							Me.STARTTIME = DataListUtility.DataListStringValueToHourMinute(CType(objValue,String))
						Else
							Me.STARTTIME = CType(objValue, HourMinute)
						End If
					End If
				End If
			End If
			objValue = Nothing
			formFieldValue = Nothing
			If dfi.TryGetValue("ENDTIME", formFieldValue) Then
				If formFieldValue IsNot Nothing Then
					objValue = formFieldValue.Value
					If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
						If TypeOf objValue Is String Then
							Me.ENDTIME = DataListUtility.DataListStringValueToHourMinute(CType(objValue,String))
						Else
							Me.ENDTIME = CType(objValue, HourMinute)
						End If
					End If
				End If
			End If
			' STARTDATE and ENDDATE go through the Nullable local, so a successful read may store
			' Nothing.
			If dfi.TryGetValueForPropertyAssignment("STARTDATE", dtmValue) Then
				Me.STARTDATE = dtmValue
			End If
			If dfi.TryGetValueForPropertyAssignment("ENDDATE", dtmValue) Then
				Me.ENDDATE = dtmValue
			End If
		End Sub
		''' <summary>
		''' The seasonal dates and call times are always written as strings, while STARTDATE and
		''' ENDDATE are boxed and are Nothing when unset.
		''' </summary>
		Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
			Dim objValue As Object = Nothing
			objValue = Me.PHONETYPECODEID
			dfi.SetValueIfNotNull("PHONETYPECODEID", objValue)
			objValue = Me.NUMBER
			dfi.SetValueIfNotNull("NUMBER", objValue)
			objValue = Me.COUNTRYID
			dfi.SetValueIfNotNull("COUNTRYID", objValue)
			objValue = Me.ISPRIMARY
			dfi.SetValueIfNotNull("ISPRIMARY", objValue)
			' ToStorageString gives a string for both seasonal dates, so a new phone sends its
			' starting month-day values rather than Nothing.
			objValue = Me.SEASONALSTARTDATE.ToStorageString()
			dfi.SetValueIfNotNull("SEASONALSTARTDATE", objValue)
			objValue = Me.SEASONALENDDATE.ToStorageString()
			dfi.SetValueIfNotNull("SEASONALENDDATE", objValue)
			objValue = Me.DONOTCALL
			dfi.SetValueIfNotNull("DONOTCALL", objValue)
			objValue = Me.UPDATEHOUSEHOLD
			dfi.SetValueIfNotNull("UPDATEHOUSEHOLD", objValue)
			objValue = Me.SEQUENCE
			dfi.SetValueIfNotNull("SEQUENCE", objValue)
			' ToStorageString is called with no check, so STARTTIME must hold a value before the
			' item is built.
			objValue = Me.STARTTIME.ToStorageString()
			dfi.SetValueIfNotNull("STARTTIME", objValue)
			objValue = Me.ENDTIME.ToStorageString()
			dfi.SetValueIfNotNull("ENDTIME", objValue)
			' The plain dates are boxed, so an unset STARTDATE or ENDDATE is passed as Nothing.
			objValue = Me.STARTDATE
			dfi.SetValueIfNotNull("STARTDATE", objValue)
			objValue = Me.ENDDATE
			dfi.SetValueIfNotNull("ENDDATE", objValue)
			Return dfi
		End Function
		End Class

		''' <summary>
		''' Represents an item in the EMAILADDRESSES data list.
		''' </summary>
		Public NotInheritable class EMAILADDRESSES_DATAITEM
			''' <summary>
			''' No initializers, so a new email item saves Nothing for every field until it is set
			''' or loaded.
			''' </summary>
			Private _EMAILADDRESSTYPECODEID As Nullable(Of System.Guid)
			Private _EMAILADDRESS As String
			Private _ISPRIMARY As Nullable(Of Boolean)
			Private _DONOTEMAIL As Nullable(Of Boolean)
			Private _UPDATEHOUSEHOLD As Nullable(Of Boolean)
			Private _SEQUENCE As Nullable(Of Integer)
			Private _STARTDATE As Nullable(Of Date)
			Private _ENDDATE As Nullable(Of Date)
			Public Property EMAILADDRESSTYPECODEID As Nullable(Of System.Guid)
				Get
					Return Me._EMAILADDRESSTYPECODEID
				End Get
				Set(ByVal value As Nullable(Of System.Guid))
					Me._EMAILADDRESSTYPECODEID = value
				End Set
			End Property
			Public Property EMAILADDRESS As String
				Get
					Return Me._EMAILADDRESS
				End Get
				Set(ByVal value As String)
					Me._EMAILADDRESS = value
				End Set
			End Property
			Public Property ISPRIMARY As Nullable(Of Boolean)
				Get
					Return Me._ISPRIMARY
				End Get
				Set(ByVal value As Nullable(Of Boolean))
					Me._ISPRIMARY = value
				End Set
			End Property
			Public Property DONOTEMAIL As Nullable(Of Boolean)
				Get
					Return Me._DONOTEMAIL
				End Get
				Set(ByVal value As Nullable(Of Boolean))
					Me._DONOTEMAIL = value
				End Set
			End Property
			Public Property UPDATEHOUSEHOLD As Nullable(Of Boolean)
				Get
					Return Me._UPDATEHOUSEHOLD
				End Get
				Set(ByVal value As Nullable(Of Boolean))
					Me._UPDATEHOUSEHOLD = value
				End Set
			End Property
			Public Property SEQUENCE As Nullable(Of Integer)
				Get
					Return Me._SEQUENCE
				End Get
				Set(ByVal value As Nullable(Of Integer))
					Me._SEQUENCE = value
				End Set
			End Property
			Public Property STARTDATE As Nullable(Of Date)
				Get
					Return Me._STARTDATE
				End Get
				Set(ByVal value As Nullable(Of Date))
					Me._STARTDATE = value
				End Set
			End Property
			Public Property ENDDATE As Nullable(Of Date)
				Get
					Return Me._ENDDATE
				End Get
				Set(ByVal value As Nullable(Of Date))
					Me._ENDDATE = value
				End Set
			End Property
		''' <summary>
		''' dfi must not be Nothing. An absent EMAILADDRESS keeps its current text.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim objValue As Object = Nothing
			Dim formFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim strValue As String = Nothing
			Dim blnValue As Boolean = Nothing
			Dim byteValue As Byte = Nothing
			Dim dtmValue As DateTime? = Nothing
			Dim gdValue As System.Guid = Nothing
			gdValue = System.Guid.Empty
			' The type code comes first, then the address text, then the three flags, each through
			' a reset local.
			If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSTYPECODEID", gdValue) Then
				Me.EMAILADDRESSTYPECODEID = gdValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS", strValue) Then
				Me.EMAILADDRESS = strValue
			End If
			blnValue = False
			If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", blnValue) Then
				Me.ISPRIMARY = blnValue
			End If
			blnValue = False
			If dfi.TryGetValueForPropertyAssignment("DONOTEMAIL", blnValue) Then
				Me.DONOTEMAIL = blnValue
			End If
			blnValue = False
			If dfi.TryGetValueForPropertyAssignment("UPDATEHOUSEHOLD", blnValue) Then
				Me.UPDATEHOUSEHOLD = blnValue
			End If
			objValue = Nothing
			formFieldValue = Nothing
			' Same text-or-number handling as SEQUENCE on phones and addresses.
			If dfi.TryGetValue("SEQUENCE", formFieldValue) Then
				If formFieldValue IsNot Nothing Then
					objValue = formFieldValue.Value
					If (objValue IsNot Nothing) AndAlso (objValue IsNot DBNull.Value) Then
						If TypeOf objValue Is String Then
							Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CType(objValue,String))
						Else
							Me.SEQUENCE = CType(objValue, Integer?)
						End If
					End If
				End If
			End If
			' Read through the Nullable local, so a successful read may store Nothing.
			If dfi.TryGetValueForPropertyAssignment("STARTDATE", dtmValue) Then
				Me.STARTDATE = dtmValue
			End If
			If dfi.TryGetValueForPropertyAssignment("ENDDATE", dtmValue) Then
				Me.ENDDATE = dtmValue
			End If
		End Sub
		''' <summary>
		''' Writes the fields in declaration order. A Nullable with no value goes out as Nothing.
		''' </summary>
		Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			' Same literals and order as the reads, so a built item loads back into the same
			' fields.
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
			Dim objValue As Object = Nothing
			objValue = Me.EMAILADDRESSTYPECODEID
			dfi.SetValueIfNotNull("EMAILADDRESSTYPECODEID", objValue)
			objValue = Me.EMAILADDRESS
			dfi.SetValueIfNotNull("EMAILADDRESS", objValue)
			objValue = Me.ISPRIMARY
			dfi.SetValueIfNotNull("ISPRIMARY", objValue)
			objValue = Me.DONOTEMAIL
			dfi.SetValueIfNotNull("DONOTEMAIL", objValue)
			objValue = Me.UPDATEHOUSEHOLD
			dfi.SetValueIfNotNull("UPDATEHOUSEHOLD", objValue)
			objValue = Me.SEQUENCE
			dfi.SetValueIfNotNull("SEQUENCE", objValue)
			objValue = Me.STARTDATE
			dfi.SetValueIfNotNull("STARTDATE", objValue)
			objValue = Me.ENDDATE
			dfi.SetValueIfNotNull("ENDDATE", objValue)
			Return dfi
		End Function
		End Class

		''' <summary>
		''' Represents an item in the CONSTITUENCIES data list.
		''' </summary>
		Public NotInheritable class CONSTITUENCIES_DATAITEM
			''' <summary>
			''' Three fields with no initializers: a code id and a date range.
			''' </summary>
			Private _CONSTITUENCYCODEID As Nullable(Of System.Guid)
			Private _DATEFROM As Nullable(Of Date)
			Private _DATETO As Nullable(Of Date)
			Public Property CONSTITUENCYCODEID As Nullable(Of System.Guid)
				Get
					Return Me._CONSTITUENCYCODEID
				End Get
				Set(ByVal value As Nullable(Of System.Guid))
					Me._CONSTITUENCYCODEID = value
				End Set
			End Property
			Public Property DATEFROM As Nullable(Of Date)
				Get
					Return Me._DATEFROM
				End Get
				Set(ByVal value As Nullable(Of Date))
					Me._DATEFROM = value
				End Set
			End Property
			Public Property DATETO As Nullable(Of Date)
				Get
					Return Me._DATETO
				End Get
				Set(ByVal value As Nullable(Of Date))
					Me._DATETO = value
				End Set
			End Property
		''' <summary>
		''' dfi must not be Nothing. DATEFROM and DATETO go through the Nullable local, so a
		''' successful read may store Nothing.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim objValue As Object = Nothing
			Dim formFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim strValue As String = Nothing
			Dim blnValue As Boolean = Nothing
			Dim byteValue As Byte = Nothing
			Dim dtmValue As DateTime? = Nothing
			Dim gdValue As System.Guid = Nothing
			gdValue = System.Guid.Empty
			' The code id comes through the Guid local, so a successful read stores a value even
			' when it is Guid.Empty.
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENCYCODEID", gdValue) Then
				Me.CONSTITUENCYCODEID = gdValue
			End If
			If dfi.TryGetValueForPropertyAssignment("DATEFROM", dtmValue) Then
				Me.DATEFROM = dtmValue
			End If
			If dfi.TryGetValueForPropertyAssignment("DATETO", dtmValue) Then
				Me.DATETO = dtmValue
			End If
		End Sub
		''' <summary>
		''' A date range left unset reaches SetValueIfNotNull as two Nothing values.
		''' </summary>
		Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			' The code id first, then the two dates, in declaration order.
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
			Dim objValue As Object = Nothing
			objValue = Me.CONSTITUENCYCODEID
			dfi.SetValueIfNotNull("CONSTITUENCYCODEID", objValue)
			objValue = Me.DATEFROM
			dfi.SetValueIfNotNull("DATEFROM", objValue)
			objValue = Me.DATETO
			dfi.SetValueIfNotNull("DATETO", objValue)
			Return dfi
		End Function
		End Class

		''' <summary>
		''' Represents an item in the CONSTITUENT_SITES data list.
		''' </summary>
		Public NotInheritable class CONSTITUENT_SITES_DATAITEM
			''' <summary>
			''' The only field. A new site item saves Nothing under SITEID.
			''' </summary>
			Private _SITEID As Nullable(Of System.Guid)
			Public Property SITEID As Nullable(Of System.Guid)
				Get
					Return Me._SITEID
				End Get
				Set(ByVal value As Nullable(Of System.Guid))
					Me._SITEID = value
				End Set
			End Property
		''' <summary>
		''' dfi must not be Nothing. A successful read always stores a Guid value, never Nothing.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim objValue As Object = Nothing
			Dim formFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim strValue As String = Nothing
			Dim blnValue As Boolean = Nothing
			Dim byteValue As Byte = Nothing
			Dim dtmValue As DateTime? = Nothing
			Dim gdValue As System.Guid = Nothing
			gdValue = System.Guid.Empty
			' Read through gdValue, reset to Guid.Empty just before.
			If dfi.TryGetValueForPropertyAssignment("SITEID", gdValue) Then
				Me.SITEID = gdValue
			End If
		End Sub
		''' <summary>
		''' A SITEID that was never set is passed on as Nothing.
		''' </summary>
		Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			' Writes the single SITEID literal that SetValues reads.
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
			Dim objValue As Object = Nothing
			objValue = Me.SITEID
			dfi.SetValueIfNotNull("SITEID", objValue)
			Return dfi
		End Function
		End Class

		''' <summary>
		''' Represents an item in the SPOUSE_ALTERNATELOOKUPIDS data list.
		''' </summary>
		Public NotInheritable class SPOUSE_ALTERNATELOOKUPIDS_DATAITEM
			''' <summary>
			''' The same three field names as ALTERNATELOOKUPIDS_DATAITEM, kept in a separate class
			''' for the spouse list.
			''' </summary>
			Private _ALTERNATELOOKUPIDTYPECODEID As Nullable(Of System.Guid)
			Private _ALTERNATELOOKUPID As String
			Private _ORIGINALALTERNATELOOKUPID As Nullable(Of System.Guid)
			Public Property ALTERNATELOOKUPIDTYPECODEID As Nullable(Of System.Guid)
				Get
					Return Me._ALTERNATELOOKUPIDTYPECODEID
				End Get
				Set(ByVal value As Nullable(Of System.Guid))
					Me._ALTERNATELOOKUPIDTYPECODEID = value
				End Set
			End Property
			Public Property ALTERNATELOOKUPID As String
				Get
					Return Me._ALTERNATELOOKUPID
				End Get
				Set(ByVal value As String)
					Me._ALTERNATELOOKUPID = value
				End Set
			End Property
			Public Property ORIGINALALTERNATELOOKUPID As Nullable(Of System.Guid)
				Get
					Return Me._ORIGINALALTERNATELOOKUPID
				End Get
				Set(ByVal value As Nullable(Of System.Guid))
					Me._ORIGINALALTERNATELOOKUPID = value
				End Set
			End Property
		''' <summary>
		''' Same rules as ALTERNATELOOKUPIDS_DATAITEM: dfi must not be Nothing, and absent fields
		''' keep their values.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim objValue As Object = Nothing
			Dim formFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim strValue As String = Nothing
			Dim blnValue As Boolean = Nothing
			Dim byteValue As Byte = Nothing
			Dim dtmValue As DateTime? = Nothing
			Dim gdValue As System.Guid = Nothing
			gdValue = System.Guid.Empty
			' Same reads as the main alternate-lookup item: the type code, then the text, then the
			' original Guid.
			If dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPIDTYPECODEID", gdValue) Then
				Me.ALTERNATELOOKUPIDTYPECODEID = gdValue
			End If
			strValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPID", strValue) Then
				Me.ALTERNATELOOKUPID = strValue
			End If
			gdValue = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ORIGINALALTERNATELOOKUPID", gdValue) Then
				Me.ORIGINALALTERNATELOOKUPID = gdValue
			End If
		End Sub
		''' <summary>
		''' Same output as ALTERNATELOOKUPIDS_DATAITEM, built from this item's own fields.
		''' </summary>
		Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			' Each spouse alternate-lookup item produces its own DataFormItem. The outer build
			' collects these into the SPOUSE_ALTERNATELOOKUPIDS array.
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
			Dim objValue As Object = Nothing
			objValue = Me.ALTERNATELOOKUPIDTYPECODEID
			dfi.SetValueIfNotNull("ALTERNATELOOKUPIDTYPECODEID", objValue)
			objValue = Me.ALTERNATELOOKUPID
			dfi.SetValueIfNotNull("ALTERNATELOOKUPID", objValue)
			objValue = Me.ORIGINALALTERNATELOOKUPID
			dfi.SetValueIfNotNull("ORIGINALALTERNATELOOKUPID", objValue)
			Return dfi
		End Function
		End Class

		''' <summary>
		''' Members are sent as their numbers and read back as a Byte, so every member must stay
		''' between 0 and 255. Renumbering a member changes what an existing stored number maps to.
		''' </summary>
		Public Enum CONSTITUENTTYPECODEVALUES As Integer
		''' <summary>
		''' For example, Individual is saved as 0, and a stored 0 is read back as Individual.
		''' </summary>
		Individual = 0
		''' <summary>
		''' For example, Organization is saved as 1, and a stored 1 is read back as Organization
		''' through the Byte cast.
		''' </summary>
		Organization = 1
		Household = 2
		''' <summary>
		''' 3 is the largest member, well inside the Byte range that SetValues reads.
		''' </summary>
		Constituent_Group = 3
		End Enum

		''' <summary>
		''' Unknown is 0, which is the enum default and also the starting value of GENDERCODE.
		''' </summary>
		Public Enum GENDERCODEVALUES As Integer
		''' <summary>
		''' For example, a stored 2 is read as Female and a stored 0 as Unknown, the starting value.
		''' </summary>
		Unknown = 0
		Male = 1
		Female = 2
		End Enum

		''' <summary>
		''' Holds the same numbers as GENDERCODEVALUES but is a separate type. A change to one list
		''' is not reflected in the other.
		''' </summary>
		Public Enum SPOUSE_GENDERCODEVALUES As Integer
		''' <summary>
		''' The same numbers as GENDERCODEVALUES, read through the same kind of unchecked Byte cast
		''' for SPOUSE_GENDERCODE.
		''' </summary>
		Unknown = 0
		Male = 1
		Female = 2
		End Enum

	End Class
End Namespace
