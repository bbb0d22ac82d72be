' Holds the values of one add form that records a relationship between an organization and an
' individual, and converts them to and from a DataForms.DataFormItem. Values come in through the
' constructors or SetValuesFromDataFormItem, all of which end in SetValues. That method copies
' each named field it finds into the matching property and leaves every other property as it was.
' Values go out through ToDataFormItem, which builds a fresh item from the properties in
' BuildDataFormItemForSave. The save path writes fewer fields than the load path reads, so some
' loaded values never travel back out. The two nested row classes hold the entries of the two
' country lists that SetValues fills.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes

Namespace AddForms.Relationship

	''' <summary>
	''' Typed holder for the add form whose spec id DataFormInstanceID reports. The private fields
	''' are reached only through plain pass-through properties, so the real logic sits in SetValues
	''' (item to properties) and BuildDataFormItemForSave (properties to item). The object keeps no
	''' other state. Instances can be filled from a load reply, an item, or XML text, edited through
	''' the properties, and then turned back into an item.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class OrganizationRecordToIndividualRelationshipAddDataFormData
		Inherits AddFormData

		''' <summary>
		''' Filled by SetValues from the CONSTITUENTNAME field, but BuildDataFormItemForSave never
		''' writes it, so changing it has no effect on the saved item.
		''' </summary>
		Private _CONSTITUENTNAME As String
		''' <summary>
		''' Read on load like the other Guid fields, but left out of the item built for save, so it
		''' only carries loaded data for the caller to read.
		''' </summary>
		Private _ORGPRIMARYADDRESSID As System.Nullable(Of System.Guid)
		Private _RECIPROCALCONSTITUENTID As System.Nullable(Of System.Guid)
		Private _RECIPROCALTYPECODEID As System.Nullable(Of System.Guid)
		Private _RELATIONSHIPTYPECODEID As System.Nullable(Of System.Guid)
		''' <summary>
		''' The Boolean fields start as False rather than Nothing. A new instance therefore boxes a
		''' real False on save, so the key is present even when the caller never touches the flag.
		''' The Guid and String fields have no initializer and stay Nothing until set.
		''' </summary>
		Private _ISCONTACT As System.Nullable(Of Boolean) = False
		Private _ISPRIMARYCONTACT As System.Nullable(Of Boolean) = False
		Private _CONTACTTYPECODEID As System.Nullable(Of System.Guid)
		Private _RELATIONSHIPSTARTDATE As System.Nullable(Of System.DateTime)
		Private _RELATIONSHIPENDDATE As System.Nullable(Of System.DateTime)
		Private _POSITION As String
		Private _ISPRIMARYBUSINESS As System.Nullable(Of Boolean) = False
		Private _ADDADDRESS As System.Nullable(Of Boolean) = False
		Private _ADDRESSTYPECODEID As System.Nullable(Of System.Guid)
		Private _ADDRESSBLOCK As String
		Private _CITY As String
		Private _STATEID As System.Nullable(Of System.Guid)
		Private _POSTCODE As String
		Private _COUNTRYID As System.Nullable(Of System.Guid)
		Private _DONOTMAIL As System.Nullable(Of Boolean) = False
		Private _CART As String
		Private _LOT As String
		Private _DPC As String
		''' <summary>
		''' Initialised from a string literal, which relies on MonthDay converting from String. Both
		''' date fields start with that value, and it is what ToStorageString sees on save when
		''' nothing was loaded or set.
		''' </summary>
		Private _STARTDATE As MonthDay = "0000"
		Private _ENDDATE As MonthDay = "0000"
		Private _PRIMARY As System.Nullable(Of Boolean) = False
		Private _SPOUSENAME As String
		Private _UPDATEMATCHINGSPOUSEADDRESSES As System.Nullable(Of Boolean) = False
		Private _OMITFROMVALIDATION As System.Nullable(Of Boolean) = False
		Private _COUNTYCODEID As System.Nullable(Of System.Guid)
		Private _CONGRESSIONALDISTRICTCODEID As System.Nullable(Of System.Guid)
		Private _STATEHOUSEDISTRICTCODEID As System.Nullable(Of System.Guid)
		Private _STATESENATEDISTRICTCODEID As System.Nullable(Of System.Guid)
		Private _LOCALPRECINCTCODEID As System.Nullable(Of System.Guid)
		Private _INFOSOURCECODEID As System.Nullable(Of System.Guid)
		Private _REGIONCODEID As System.Nullable(Of System.Guid)
		Private _LASTVALIDATIONATTEMPTDATE As System.Nullable(Of System.DateTime)
		Private _VALIDATIONMESSAGE As String
		''' <summary>
		''' Starts at 0, not Nothing, so on save a new instance sends 0 for this key, unlike the
		''' other Integer? fields, which start empty.
		''' </summary>
		Private _CERTIFICATIONDATA As System.Nullable(Of Integer) = 0
		''' <summary>
		''' Public array fields rather than properties. Only SetValues assigns them, each time
		''' replacing the whole array, and the save path does not write them. Until a load supplies
		''' the list they are Nothing, so callers must check for Nothing before iterating.
		''' </summary>
		Public ZIPLOOKUPCOUNTRIES As ZIPLOOKUPCOUNTRIES_DATAITEM()
		''' <summary>
		''' Same lifecycle as ZIPLOOKUPCOUNTRIES: rebuilt whole by SetValues from the
		''' VALIDATIONCOUNTRIES list, never sent on save, and Nothing until a load provides it.
		''' </summary>
		Public VALIDATIONCOUNTRIES As VALIDATIONCOUNTRIES_DATAITEM()
		Private _DONOTMAILREASONCODEID As System.Nullable(Of System.Guid)
		Private _JOBCATEGORYCODEID As System.Nullable(Of System.Guid)
		''' <summary>
		''' Defaults to False like the other flags. It is written on save together with
		''' REPLACEMENTRELATIONSHIPID, which stays Nothing unless set.
		''' </summary>
		Private _REPLACERELATIONSHIP As System.Nullable(Of Boolean) = False
		Private _REPLACEMENTRELATIONSHIPID As System.Nullable(Of System.Guid)
		Private _INFOSOURCECOMMENTS As String
		Private _COMMENTS As String
		''' <summary>
		''' Loaded from CONSTITUENTTYPE, accepting either a string or an integer value, but not
		''' written by BuildDataFormItemForSave.
		''' </summary>
		Private _CONSTITUENTTYPE As System.Nullable(Of Integer)
		Private _ADDPHONE As System.Nullable(Of Boolean) = False
		Private _PHONETYPECODEID As System.Nullable(Of System.Guid)
		Private _NUMBER As String
		Private _PHONECOUNTRYID As System.Nullable(Of System.Guid)
		''' <summary>
		''' Unlike the MonthDay fields, the HourMinute fields have no initializer. The save path
		''' calls ToStorageString on whatever value the field holds at that time.
		''' </summary>
		Private _PHONESTARTTIME As HourMinute
		Private _PHONEENDTIME As HourMinute
		Private _PHONESTARTDATE As System.Nullable(Of System.DateTime)
		Private _PHONEPRIMARY As System.Nullable(Of Boolean) = False
		Private _DONOTCALL As System.Nullable(Of Boolean) = False
		Private _DONOTCALLREASONCODEID As System.Nullable(Of System.Guid)
		Private _PHONEISCONFIDENTIAL As System.Nullable(Of Boolean) = False
		Private _PHONEINFOSOURCECODEID As System.Nullable(Of System.Guid)
		Private _PHONEINFOSOURCECOMMENTS As String
		Private _ADDEMAILADDRESS As System.Nullable(Of Boolean) = False
		Private _EMAILADDRESSTYPECODEID As System.Nullable(Of System.Guid)
		Private _EMAILADDRESS As String
		Private _EMAILADDRESSPRIMARY As System.Nullable(Of Boolean) = False
		Private _DONOTEMAIL As System.Nullable(Of Boolean) = False
		Private _EMAILADDRESSINFOSOURCECODEID As System.Nullable(Of System.Guid)
		Private _EMAILADDRESSINFOSOURCECOMMENTS As String
		''' <summary>
		''' Loaded with the same string-or-integer handling as CONSTITUENTTYPE and likewise not part
		''' of the saved item.
		''' </summary>
		Private _RECIPROCALCONSTITUENTTYPE As System.Nullable(Of Integer)

		''' <summary>
		''' Leaves every field at its initializer: False flags, 0 for CERTIFICATIONDATA, the literal
		''' MonthDay values, and Nothing elsewhere.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Builds the object from a load reply. Values are copied only when both the reply and its
		''' DataFormItem exist; otherwise the instance keeps its initial values and no error is
		''' raised.
		''' </summary>
		Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
			MyBase.New()
			' AndAlso short-circuits, so reply.DataFormItem is never read when reply is Nothing.
			If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then SetValues(reply.DataFormItem)
		End Sub

		''' <summary>
		''' Builds from an existing item. Passing Nothing is allowed, because SetValues returns at
		''' once on Nothing and the defaults remain.
		''' </summary>
		Sub New(ByVal dfi As DataForms.DataFormItem)
			MyBase.New()
			SetValues(dfi)
		End Sub

		''' <summary>
		''' Builds from the XML text of a data form item.
		''' </summary>
		Sub New(ByVal dataFormItemXml As String)
			MyBase.New()
			' The argument is a String, so this call goes to the string overload of
			' SetValuesFromDataFormItem, not to the DataFormItem override defined later in this
			' class.
			SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		Public Property CONSTITUENTNAME() As String
			Get
				Return _CONSTITUENTNAME
			End Get
			Set(ByVal value As String)
				_CONSTITUENTNAME = value
			End Set
		End Property

		Public Property ORGPRIMARYADDRESSID() As System.Nullable(Of System.Guid)
			Get
				Return _ORGPRIMARYADDRESSID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				_ORGPRIMARYADDRESSID = value
			End Set
		End Property

		Public Property RECIPROCALCONSTITUENTID() As System.Nullable(Of System.Guid)
			Get
				Return _RECIPROCALCONSTITUENTID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				_RECIPROCALCONSTITUENTID = value
			End Set
		End Property

		Public Property RECIPROCALTYPECODEID() As System.Nullable(Of System.Guid)
			Get
				Return _RECIPROCALTYPECODEID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				_RECIPROCALTYPECODEID = value
			End Set
		End Property

		Public Property RELATIONSHIPTYPECODEID() As System.Nullable(Of System.Guid)
			Get
				Return _RELATIONSHIPTYPECODEID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				_RELATIONSHIPTYPECODEID = value
			End Set
		End Property

		Public Property ISCONTACT() As System.Nullable(Of Boolean)
			Get
				Return _ISCONTACT
			End Get
			Set(ByVal value As System.Nullable(Of Boolean))
				_ISCONTACT = value
			End Set
		End Property

		Public Property ISPRIMARYCONTACT() As System.Nullable(Of Boolean)
			Get
				Return _ISPRIMARYCONTACT
			End Get
			Set(ByVal value As System.Nullable(Of Boolean))
				_ISPRIMARYCONTACT = value
			End Set
		End Property

		Public Property CONTACTTYPECODEID() As System.Nullable(Of System.Guid)
			Get
				Return _CONTACTTYPECODEID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				_CONTACTTYPECODEID = value
			End Set
		End Property

		Public Property RELATIONSHIPSTARTDATE() As System.Nullable(Of System.DateTime)
			Get
				Return _RELATIONSHIPSTARTDATE
			End Get
			Set(ByVal value As System.Nullable(Of System.DateTime))
				_RELATIONSHIPSTARTDATE = value
			End Set
		End Property

		Public Property RELATIONSHIPENDDATE() As System.Nullable(Of System.DateTime)
			Get
				Return _RELATIONSHIPENDDATE
			End Get
			Set(ByVal value As System.Nullable(Of System.DateTime))
				_RELATIONSHIPENDDATE = value
			End Set
		End Property

		Public Property POSITION() As String
			Get
				Return _POSITION
			End Get
			Set(ByVal value As String)
				_POSITION = value
			End Set
		End Property

		Public Property ISPRIMARYBUSINESS() As System.Nullable(Of Boolean)
			Get
				Return _ISPRIMARYBUSINESS
			End Get
			Set(ByVal value As System.Nullable(Of Boolean))
				_ISPRIMARYBUSINESS = value
			End Set
		End Property

		Public Property ADDADDRESS() As System.Nullable(Of Boolean)
			Get
				Return _ADDADDRESS
			End Get
			Set(ByVal value As System.Nullable(Of Boolean))
				_ADDADDRESS = value
			End Set
		End Property

		Public Property ADDRESSTYPECODEID() As System.Nullable(Of System.Guid)
			Get
				Return _ADDRESSTYPECODEID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				_ADDRESSTYPECODEID = value
			End Set
		End Property

		Public Property ADDRESSBLOCK() As String
			Get
				Return _ADDRESSBLOCK
			End Get
			Set(ByVal value As String)
				_ADDRESSBLOCK = value
			End Set
		End Property

		Public Property CITY() As String
			Get
				Return _CITY
			End Get
			Set(ByVal value As String)
				_CITY = value
			End Set
		End Property

		Public Property STATEID() As System.Nullable(Of System.Guid)
			Get
				Return _STATEID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				_STATEID = value
			End Set
		End Property

		Public Property POSTCODE() As String
			Get
				Return _POSTCODE
			End Get
			Set(ByVal value As String)
				_POSTCODE = value
			End Set
		End Property

		Public Property COUNTRYID() As System.Nullable(Of System.Guid)
			Get
				Return _COUNTRYID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				_COUNTRYID = value
			End Set
		End Property

		Public Property DONOTMAIL() As System.Nullable(Of Boolean)
			Get
				Return _DONOTMAIL
			End Get
			Set(ByVal value As System.Nullable(Of Boolean))
				_DONOTMAIL = value
			End Set
		End Property

		Public Property CART() As String
			Get
				Return _CART
			End Get
			Set(ByVal value As String)
				_CART = value
			End Set
		End Property

		Public Property LOT() As String
			Get
				Return _LOT
			End Get
			Set(ByVal value As String)
				_LOT = value
			End Set
		End Property

		Public Property DPC() As String
			Get
				Return _DPC
			End Get
			Set(ByVal value As String)
				_DPC = value
			End Set
		End Property

		''' <summary>
		''' The setter stores whatever MonthDay it gets. No range check is made here, and the value
		''' is converted to storage text only when the item is built for save.
		''' </summary>
		Public Property STARTDATE() As MonthDay
			Get
				Return _STARTDATE
			End Get
			Set(ByVal value As MonthDay)
				_STARTDATE = value
			End Set
		End Property

		Public Property ENDDATE() As MonthDay
			Get
				Return _ENDDATE
			End Get
			Set(ByVal value As MonthDay)
				_ENDDATE = value
			End Set
		End Property

		Public Property [PRIMARY]() As System.Nullable(Of Boolean)
			Get
				Return _PRIMARY
			End Get
			Set(ByVal value As System.Nullable(Of Boolean))
				_PRIMARY = value
			End Set
		End Property

		Public Property SPOUSENAME() As String
			Get
				Return _SPOUSENAME
			End Get
			Set(ByVal value As String)
				_SPOUSENAME = value
			End Set
		End Property

		Public Property UPDATEMATCHINGSPOUSEADDRESSES() As System.Nullable(Of Boolean)
			Get
				Return _UPDATEMATCHINGSPOUSEADDRESSES
			End Get
			Set(ByVal value As System.Nullable(Of Boolean))
				_UPDATEMATCHINGSPOUSEADDRESSES = value
			End Set
		End Property

		Public Property OMITFROMVALIDATION() As System.Nullable(Of Boolean)
			Get
				Return _OMITFROMVALIDATION
			End Get
			Set(ByVal value As System.Nullable(Of Boolean))
				_OMITFROMVALIDATION = value
			End Set
		End Property

		Public Property COUNTYCODEID() As System.Nullable(Of System.Guid)
			Get
				Return _COUNTYCODEID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				_COUNTYCODEID = value
			End Set
		End Property

		Public Property CONGRESSIONALDISTRICTCODEID() As System.Nullable(Of System.Guid)
			Get
				Return _CONGRESSIONALDISTRICTCODEID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				_CONGRESSIONALDISTRICTCODEID = value
			End Set
		End Property

		Public Property STATEHOUSEDISTRICTCODEID() As System.Nullable(Of System.Guid)
			Get
				Return _STATEHOUSEDISTRICTCODEID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				_STATEHOUSEDISTRICTCODEID = value
			End Set
		End Property

		Public Property STATESENATEDISTRICTCODEID() As System.Nullable(Of System.Guid)
			Get
				Return _STATESENATEDISTRICTCODEID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				_STATESENATEDISTRICTCODEID = value
			End Set
		End Property

		Public Property LOCALPRECINCTCODEID() As System.Nullable(Of System.Guid)
			Get
				Return _LOCALPRECINCTCODEID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				_LOCALPRECINCTCODEID = value
			End Set
		End Property

		Public Property INFOSOURCECODEID() As System.Nullable(Of System.Guid)
			Get
				Return _INFOSOURCECODEID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				_INFOSOURCECODEID = value
			End Set
		End Property

		Public Property REGIONCODEID() As System.Nullable(Of System.Guid)
			Get
				Return _REGIONCODEID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				_REGIONCODEID = value
			End Set
		End Property

		Public Property LASTVALIDATIONATTEMPTDATE() As System.Nullable(Of System.DateTime)
			Get
				Return _LASTVALIDATIONATTEMPTDATE
			End Get
			Set(ByVal value As System.Nullable(Of System.DateTime))
				_LASTVALIDATIONATTEMPTDATE = value
			End Set
		End Property

		Public Property VALIDATIONMESSAGE() As String
			Get
				Return _VALIDATIONMESSAGE
			End Get
			Set(ByVal value As String)
				_VALIDATIONMESSAGE = value
			End Set
		End Property

		''' <summary>
		''' Plain Integer? holder. SetValues fills it either by parsing a string with
		''' DataListStringValueToInt or by casting a non-string value.
		''' </summary>
		Public Property CERTIFICATIONDATA() As System.Nullable(Of Integer)
			Get
				Return _CERTIFICATIONDATA
			End Get
			Set(ByVal value As System.Nullable(Of Integer))
				_CERTIFICATIONDATA = value
			End Set
		End Property

		Public Property DONOTMAILREASONCODEID() As System.Nullable(Of System.Guid)
			Get
				Return _DONOTMAILREASONCODEID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				_DONOTMAILREASONCODEID = value
			End Set
		End Property

		Public Property JOBCATEGORYCODEID() As System.Nullable(Of System.Guid)
			Get
				Return _JOBCATEGORYCODEID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				_JOBCATEGORYCODEID = value
			End Set
		End Property

		Public Property REPLACERELATIONSHIP() As System.Nullable(Of Boolean)
			Get
				Return _REPLACERELATIONSHIP
			End Get
			Set(ByVal value As System.Nullable(Of Boolean))
				_REPLACERELATIONSHIP = value
			End Set
		End Property

		Public Property REPLACEMENTRELATIONSHIPID() As System.Nullable(Of System.Guid)
			Get
				Return _REPLACEMENTRELATIONSHIPID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				_REPLACEMENTRELATIONSHIPID = value
			End Set
		End Property

		Public Property INFOSOURCECOMMENTS() As String
			Get
				Return _INFOSOURCECOMMENTS
			End Get
			Set(ByVal value As String)
				_INFOSOURCECOMMENTS = value
			End Set
		End Property

		Public Property COMMENTS() As String
			Get
				Return _COMMENTS
			End Get
			Set(ByVal value As String)
				_COMMENTS = value
			End Set
		End Property

		Public Property CONSTITUENTTYPE() As System.Nullable(Of Integer)
			Get
				Return _CONSTITUENTTYPE
			End Get
			Set(ByVal value As System.Nullable(Of Integer))
				_CONSTITUENTTYPE = value
			End Set
		End Property

		Public Property ADDPHONE() As System.Nullable(Of Boolean)
			Get
				Return _ADDPHONE
			End Get
			Set(ByVal value As System.Nullable(Of Boolean))
				_ADDPHONE = value
			End Set
		End Property

		Public Property PHONETYPECODEID() As System.Nullable(Of System.Guid)
			Get
				Return _PHONETYPECODEID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				_PHONETYPECODEID = value
			End Set
		End Property

		Public Property NUMBER() As String
			Get
				Return _NUMBER
			End Get
			Set(ByVal value As String)
				_NUMBER = value
			End Set
		End Property

		Public Property PHONECOUNTRYID() As System.Nullable(Of System.Guid)
			Get
				Return _PHONECOUNTRYID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				_PHONECOUNTRYID = value
			End Set
		End Property

		Public Property PHONESTARTTIME() As HourMinute
			Get
				Return _PHONESTARTTIME
			End Get
			Set(ByVal value As HourMinute)
				_PHONESTARTTIME = value
			End Set
		End Property

		Public Property PHONEENDTIME() As HourMinute
			Get
				Return _PHONEENDTIME
			End Get
			Set(ByVal value As HourMinute)
				_PHONEENDTIME = value
			End Set
		End Property

		Public Property PHONESTARTDATE() As System.Nullable(Of System.DateTime)
			Get
				Return _PHONESTARTDATE
			End Get
			Set(ByVal value As System.Nullable(Of System.DateTime))
				_PHONESTARTDATE = value
			End Set
		End Property

		Public Property PHONEPRIMARY() As System.Nullable(Of Boolean)
			Get
				Return _PHONEPRIMARY
			End Get
			Set(ByVal value As System.Nullable(Of Boolean))
				_PHONEPRIMARY = value
			End Set
		End Property

		Public Property DONOTCALL() As System.Nullable(Of Boolean)
			Get
				Return _DONOTCALL
			End Get
			Set(ByVal value As System.Nullable(Of Boolean))
				_DONOTCALL = value
			End Set
		End Property

		Public Property DONOTCALLREASONCODEID() As System.Nullable(Of System.Guid)
			Get
				Return _DONOTCALLREASONCODEID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				_DONOTCALLREASONCODEID = value
			End Set
		End Property

		Public Property PHONEISCONFIDENTIAL() As System.Nullable(Of Boolean)
			Get
				Return _PHONEISCONFIDENTIAL
			End Get
			Set(ByVal value As System.Nullable(Of Boolean))
				_PHONEISCONFIDENTIAL = value
			End Set
		End Property

		Public Property PHONEINFOSOURCECODEID() As System.Nullable(Of System.Guid)
			Get
				Return _PHONEINFOSOURCECODEID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				_PHONEINFOSOURCECODEID = value
			End Set
		End Property

		Public Property PHONEINFOSOURCECOMMENTS() As String
			Get
				Return _PHONEINFOSOURCECOMMENTS
			End Get
			Set(ByVal value As String)
				_PHONEINFOSOURCECOMMENTS = value
			End Set
		End Property

		Public Property ADDEMAILADDRESS() As System.Nullable(Of Boolean)
			Get
				Return _ADDEMAILADDRESS
			End Get
			Set(ByVal value As System.Nullable(Of Boolean))
				_ADDEMAILADDRESS = value
			End Set
		End Property

		Public Property EMAILADDRESSTYPECODEID() As System.Nullable(Of System.Guid)
			Get
				Return _EMAILADDRESSTYPECODEID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				_EMAILADDRESSTYPECODEID = value
			End Set
		End Property

		Public Property EMAILADDRESS() As String
			Get
				Return _EMAILADDRESS
			End Get
			Set(ByVal value As String)
				_EMAILADDRESS = value
			End Set
		End Property

		Public Property EMAILADDRESSPRIMARY() As System.Nullable(Of Boolean)
			Get
				Return _EMAILADDRESSPRIMARY
			End Get
			Set(ByVal value As System.Nullable(Of Boolean))
				_EMAILADDRESSPRIMARY = value
			End Set
		End Property

		Public Property DONOTEMAIL() As System.Nullable(Of Boolean)
			Get
				Return _DONOTEMAIL
			End Get
			Set(ByVal value As System.Nullable(Of Boolean))
				_DONOTEMAIL = value
			End Set
		End Property

		Public Property EMAILADDRESSINFOSOURCECODEID() As System.Nullable(Of System.Guid)
			Get
				Return _EMAILADDRESSINFOSOURCECODEID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				_EMAILADDRESSINFOSOURCECODEID = value
			End Set
		End Property

		Public Property EMAILADDRESSINFOSOURCECOMMENTS() As String
			Get
				Return _EMAILADDRESSINFOSOURCECOMMENTS
			End Get
			Set(ByVal value As String)
				_EMAILADDRESSINFOSOURCECOMMENTS = value
			End Set
		End Property

		Public Property RECIPROCALCONSTITUENTTYPE() As System.Nullable(Of Integer)
			Get
				Return _RECIPROCALCONSTITUENTTYPE
			End Get
			Set(ByVal value As System.Nullable(Of Integer))
				_RECIPROCALCONSTITUENTTYPE = value
			End Set
		End Property

		''' <summary>
		''' Reports the spec id of the matching add form class,
		''' OrganizationRecordToIndividualRelationshipAddDataForm.SpecId, so a saved item is tied to
		''' that form and not to any other.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return OrganizationRecordToIndividualRelationshipAddDataForm.SpecId
			End Get

		End Property

		''' <summary>
		''' Public route to the save representation. Each call builds and returns a new item, so
		''' later property changes do not affect items already returned.
		''' </summary>
		Public Overrides Function ToDataFormItem() As DataForms.DataFormItem
			Return BuildDataFormItemForSave()
		End Function

		''' <summary>
		''' Copies values out of an item into the properties, one field at a time. Each lookup
		''' assigns only when it reports success, so a field missing from the item leaves its
		''' property untouched. Calling this twice merges the two items, with the second winning on
		''' shared keys. The scratch variables s, g, b and o are reused across fields and cleared
		''' before most lookups.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataForms.DataFormItem)
			' Guards every caller, including the Nothing-tolerant constructor and
			' SetValuesFromDataFormItem, against a missing item.
			If dfi Is Nothing Then Return
			Dim o As Object = Nothing
			Dim dffv As DataForms.DataFormFieldValue = Nothing
			Dim s As String = Nothing
			s = Nothing
			' The String overload of the lookup. On success the property takes s as returned,
			' which can itself be Nothing.
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", s) Then
				Me.CONSTITUENTNAME = s
			End If
			' A Guid is a value type, so Nothing and Guid.Empty are the same value here. The later
			' g = Nothing resets are equivalent to this initialisation.
			Dim g As Guid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("ORGPRIMARYADDRESSID", g) Then
				Me.ORGPRIMARYADDRESSID = g
			End If
			' Clears g before the next Guid lookup, so a value left over from ORGPRIMARYADDRESSID
			' is not reused when this lookup does not set g.
			g = Nothing
			If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTID", g) Then
				Me.RECIPROCALCONSTITUENTID = g
			End If
			g = Nothing
			If dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODEID", g) Then
				Me.RECIPROCALTYPECODEID = g
			End If
			g = Nothing
			If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", g) Then
				Me.RELATIONSHIPTYPECODEID = g
			End If
			Dim b As Boolean = False
			' A found Boolean widens into the Nullable property, so after a hit the property
			' always has a value. For example, a field value of True gives ISCONTACT.Value = True,
			' while a missing field keeps the prior value, False on a new instance.
			If dfi.TryGetValueForPropertyAssignment("ISCONTACT", b) Then
				Me.ISCONTACT = b
			End If
			b = False
			If dfi.TryGetValueForPropertyAssignment("ISPRIMARYCONTACT", b) Then
				Me.ISPRIMARYCONTACT = b
			End If
			g = Nothing
			If dfi.TryGetValueForPropertyAssignment("CONTACTTYPECODEID", g) Then
				Me.CONTACTTYPECODEID = g
			End If
			' Date? scratch shared by all four date lookups: the two relationship dates,
			' LASTVALIDATIONATTEMPTDATE and PHONESTARTDATE.
			Dim t As Date?
			If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPSTARTDATE", t) Then
				Me.RELATIONSHIPSTARTDATE = t
			End If
			If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPENDDATE", t) Then
				Me.RELATIONSHIPENDDATE = t
			End If
			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("POSITION", s) Then
				Me.POSITION = s
			End If
			b = False
			If dfi.TryGetValueForPropertyAssignment("ISPRIMARYBUSINESS", b) Then
				Me.ISPRIMARYBUSINESS = b
			End If
			b = False
			If dfi.TryGetValueForPropertyAssignment("ADDADDRESS", b) Then
				Me.ADDADDRESS = b
			End If
			g = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESSTYPECODEID", g) Then
				Me.ADDRESSTYPECODEID = g
			End If
			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDRESSBLOCK", s) Then
				Me.ADDRESSBLOCK = s
			End If
			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("CITY", s) Then
				Me.CITY = s
			End If
			g = Nothing
			If dfi.TryGetValueForPropertyAssignment("STATEID", g) Then
				Me.STATEID = g
			End If
			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("POSTCODE", s) Then
				Me.POSTCODE = s
			End If
			g = Nothing
			If dfi.TryGetValueForPropertyAssignment("COUNTRYID", g) Then
				Me.COUNTRYID = g
			End If
			b = False
			If dfi.TryGetValueForPropertyAssignment("DONOTMAIL", b) Then
				Me.DONOTMAIL = b
			End If
			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("CART", s) Then
				Me.CART = s
			End If
			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("LOT", s) Then
				Me.LOT = s
			End If
			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("DPC", s) Then
				Me.DPC = s
			End If
			' MonthDay fields go through the raw field value instead of the typed lookup, so that
			' both string and already-typed values can be handled.
			o = Nothing
			dffv = Nothing
			If dfi.TryGetValue("STARTDATE", dffv) Then
				If dffv IsNot Nothing Then
					o = dffv.Value
					' A Nothing or DBNull field value is skipped, so STARTDATE keeps its previous
					' value rather than being cleared.
					If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
						If TypeOf o Is String Then
							' String values are parsed into a MonthDay by DataListUtility. This is
							' the same text form that BuildDataFormItemForSave produces with
							' ToStorageString, so a saved value can be read back through this
							' branch.
							Me.STARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(o, String))
						Else
							' A non-string value is cast directly. A value of any other type makes
							' CType throw, which ends SetValues with only the earlier fields
							' copied.
							Me.STARTDATE = CType(o, MonthDay)
						End If
					End If
				End If
			End If
			o = Nothing
			dffv = Nothing
			If dfi.TryGetValue("ENDDATE", dffv) Then
				If dffv IsNot Nothing Then
					o = dffv.Value
					If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
						If TypeOf o Is String Then
							Me.ENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(o, String))
						Else
							Me.ENDDATE = CType(o, MonthDay)
						End If
					End If
				End If
			End If
			b = False
			If dfi.TryGetValueForPropertyAssignment("PRIMARY", b) Then
				Me.PRIMARY = b
			End If
			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("SPOUSENAME", s) Then
				Me.SPOUSENAME = s
			End If
			b = False
			If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGSPOUSEADDRESSES", b) Then
				Me.UPDATEMATCHINGSPOUSEADDRESSES = b
			End If
			b = False
			If dfi.TryGetValueForPropertyAssignment("OMITFROMVALIDATION", b) Then
				Me.OMITFROMVALIDATION = b
			End If
			g = Nothing
			If dfi.TryGetValueForPropertyAssignment("COUNTYCODEID", g) Then
				Me.COUNTYCODEID = g
			End If
			g = Nothing
			If dfi.TryGetValueForPropertyAssignment("CONGRESSIONALDISTRICTCODEID", g) Then
				Me.CONGRESSIONALDISTRICTCODEID = g
			End If
			g = Nothing
			If dfi.TryGetValueForPropertyAssignment("STATEHOUSEDISTRICTCODEID", g) Then
				Me.STATEHOUSEDISTRICTCODEID = g
			End If
			g = Nothing
			If dfi.TryGetValueForPropertyAssignment("STATESENATEDISTRICTCODEID", g) Then
				Me.STATESENATEDISTRICTCODEID = g
			End If
			g = Nothing
			If dfi.TryGetValueForPropertyAssignment("LOCALPRECINCTCODEID", g) Then
				Me.LOCALPRECINCTCODEID = g
			End If
			g = Nothing
			If dfi.TryGetValueForPropertyAssignment("INFOSOURCECODEID", g) Then
				Me.INFOSOURCECODEID = g
			End If
			g = Nothing
			If dfi.TryGetValueForPropertyAssignment("REGIONCODEID", g) Then
				Me.REGIONCODEID = g
			End If
			If dfi.TryGetValueForPropertyAssignment("LASTVALIDATIONATTEMPTDATE", t) Then
				Me.LASTVALIDATIONATTEMPTDATE = t
			End If
			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("VALIDATIONMESSAGE", s) Then
				Me.VALIDATIONMESSAGE = s
			End If
			o = Nothing
			dffv = Nothing
			If dfi.TryGetValue("CERTIFICATIONDATA", dffv) Then
				If dffv IsNot Nothing Then
					o = dffv.Value
					If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
						If TypeOf o Is String Then
							' Same string-or-cast pattern as for MonthDay, with
							' DataListStringValueToInt turning the text into the Integer? that is
							' stored.
							Me.CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CType(o, String))
						Else
							Me.CERTIFICATIONDATA = CType(o, Integer?)
						End If
					End If
				End If
			End If
			' List fields carry nested items rather than a scalar. The value's Items are each
			' turned into a row object, and the finished array replaces the field.
			o = Nothing
			dffv = Nothing
			If dfi.TryGetValue("ZIPLOOKUPCOUNTRIES", dffv) Then
				If dffv IsNot Nothing Then
					o = dffv.Value
					If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
						' Late-bound member access, so Option Strict must be off. A value with no
						' Items member fails at run time. When Items is Nothing the array field
						' stays unchanged.
						o = o.Items
						If o IsNot Nothing Then
							Dim l As New List(Of ZIPLOOKUPCOUNTRIES_DATAITEM)
							Dim listItem As DataForms.DataFormItem
							' The typed loop variable converts each element to DataFormItem, so an
							' element of another type throws InvalidCastException.
							For Each listItem In CType(o, System.Collections.IEnumerable)
								Dim dataListItem As New ZIPLOOKUPCOUNTRIES_DATAITEM()
								' Each row reads its own fields through its nested SetValues,
								' giving a new row object per list entry.
								dataListItem.SetValues(listItem)
								l.Add(dataListItem)
							Next
							' The array is rebuilt from scratch. An empty Items yields a
							' zero-length array, not Nothing, and no earlier rows are kept.
							o = l.ToArray()
							Me.ZIPLOOKUPCOUNTRIES = CType(o, ZIPLOOKUPCOUNTRIES_DATAITEM())
						End If
					End If
				End If
			End If
			o = Nothing
			dffv = Nothing
			' Same rebuild as for ZIPLOOKUPCOUNTRIES, using the VALIDATIONCOUNTRIES_DATAITEM row
			' type and its two fields.
			If dfi.TryGetValue("VALIDATIONCOUNTRIES", dffv) Then
				If dffv IsNot Nothing Then
					o = dffv.Value
					If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
						o = o.Items
						If o IsNot Nothing Then
							Dim l As New List(Of VALIDATIONCOUNTRIES_DATAITEM)
							Dim listItem As DataForms.DataFormItem
							For Each listItem In CType(o, System.Collections.IEnumerable)
								Dim dataListItem As New VALIDATIONCOUNTRIES_DATAITEM()
								dataListItem.SetValues(listItem)
								l.Add(dataListItem)
							Next
							o = l.ToArray()
							Me.VALIDATIONCOUNTRIES = CType(o, VALIDATIONCOUNTRIES_DATAITEM())
						End If
					End If
				End If
			End If
			g = Nothing
			If dfi.TryGetValueForPropertyAssignment("DONOTMAILREASONCODEID", g) Then
				Me.DONOTMAILREASONCODEID = g
			End If
			g = Nothing
			If dfi.TryGetValueForPropertyAssignment("JOBCATEGORYCODEID", g) Then
				Me.JOBCATEGORYCODEID = g
			End If
			b = False
			If dfi.TryGetValueForPropertyAssignment("REPLACERELATIONSHIP", b) Then
				Me.REPLACERELATIONSHIP = b
			End If
			g = Nothing
			If dfi.TryGetValueForPropertyAssignment("REPLACEMENTRELATIONSHIPID", g) Then
				Me.REPLACEMENTRELATIONSHIPID = g
			End If
			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("INFOSOURCECOMMENTS", s) Then
				Me.INFOSOURCECOMMENTS = s
			End If
			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("COMMENTS", s) Then
				Me.COMMENTS = s
			End If
			' Uses the same pattern as CERTIFICATIONDATA. A string such as the text of 2 is parsed
			' to 2, and an Integer is cast without parsing.
			o = Nothing
			dffv = Nothing
			If dfi.TryGetValue("CONSTITUENTTYPE", dffv) Then
				If dffv IsNot Nothing Then
					o = dffv.Value
					If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
						If TypeOf o Is String Then
							Me.CONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(CType(o, String))
						Else
							Me.CONSTITUENTTYPE = CType(o, Integer?)
						End If
					End If
				End If
			End If
			b = False
			If dfi.TryGetValueForPropertyAssignment("ADDPHONE", b) Then
				Me.ADDPHONE = b
			End If
			g = Nothing
			If dfi.TryGetValueForPropertyAssignment("PHONETYPECODEID", g) Then
				Me.PHONETYPECODEID = g
			End If
			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("NUMBER", s) Then
				Me.NUMBER = s
			End If
			g = Nothing
			If dfi.TryGetValueForPropertyAssignment("PHONECOUNTRYID", g) Then
				Me.PHONECOUNTRYID = g
			End If
			' HourMinute values use the same string-or-cast pattern as the MonthDay fields,
			' parsing text with DataListStringValueToHourMinute.
			o = Nothing
			dffv = Nothing
			If dfi.TryGetValue("PHONESTARTTIME", dffv) Then
				If dffv IsNot Nothing Then
					o = dffv.Value
					If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
						If TypeOf o Is String Then
							Me.PHONESTARTTIME = DataListUtility.DataListStringValueToHourMinute(CType(o, String))
						Else
							Me.PHONESTARTTIME = CType(o, HourMinute)
						End If
					End If
				End If
			End If
			o = Nothing
			dffv = Nothing
			If dfi.TryGetValue("PHONEENDTIME", dffv) Then
				If dffv IsNot Nothing Then
					o = dffv.Value
					If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
						If TypeOf o Is String Then
							Me.PHONEENDTIME = DataListUtility.DataListStringValueToHourMinute(CType(o, String))
						Else
							Me.PHONEENDTIME = CType(o, HourMinute)
						End If
					End If
				End If
			End If
			' Reuses the date scratch t without clearing it first.
			If dfi.TryGetValueForPropertyAssignment("PHONESTARTDATE", t) Then
				Me.PHONESTARTDATE = t
			End If
			b = False
			If dfi.TryGetValueForPropertyAssignment("PHONEPRIMARY", b) Then
				Me.PHONEPRIMARY = b
			End If
			b = False
			If dfi.TryGetValueForPropertyAssignment("DONOTCALL", b) Then
				Me.DONOTCALL = b
			End If
			g = Nothing
			If dfi.TryGetValueForPropertyAssignment("DONOTCALLREASONCODEID", g) Then
				Me.DONOTCALLREASONCODEID = g
			End If
			b = False
			If dfi.TryGetValueForPropertyAssignment("PHONEISCONFIDENTIAL", b) Then
				Me.PHONEISCONFIDENTIAL = b
			End If
			g = Nothing
			If dfi.TryGetValueForPropertyAssignment("PHONEINFOSOURCECODEID", g) Then
				Me.PHONEINFOSOURCECODEID = g
			End If
			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("PHONEINFOSOURCECOMMENTS", s) Then
				Me.PHONEINFOSOURCECOMMENTS = s
			End If
			b = False
			If dfi.TryGetValueForPropertyAssignment("ADDEMAILADDRESS", b) Then
				Me.ADDEMAILADDRESS = b
			End If
			g = Nothing
			If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSTYPECODEID", g) Then
				Me.EMAILADDRESSTYPECODEID = g
			End If
			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS", s) Then
				Me.EMAILADDRESS = s
			End If
			b = False
			If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSPRIMARY", b) Then
				Me.EMAILADDRESSPRIMARY = b
			End If
			b = False
			If dfi.TryGetValueForPropertyAssignment("DONOTEMAIL", b) Then
				Me.DONOTEMAIL = b
			End If
			g = Nothing
			If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSINFOSOURCECODEID", g) Then
				Me.EMAILADDRESSINFOSOURCECODEID = g
			End If
			s = Nothing
			If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSINFOSOURCECOMMENTS", s) Then
				Me.EMAILADDRESSINFOSOURCECOMMENTS = s
			End If
			' The last field read. Loading takes it in, but the save path does not write it.
			o = Nothing
			dffv = Nothing
			If dfi.TryGetValue("RECIPROCALCONSTITUENTTYPE", dffv) Then
				If dffv IsNot Nothing Then
					o = dffv.Value
					If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
						If TypeOf o Is String Then
							Me.RECIPROCALCONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(CType(o, String))
						Else
							Me.RECIPROCALCONSTITUENTTYPE = CType(o, Integer?)
						End If
					End If
				End If
			End If
		End Sub

		''' <summary>
		''' Builds the item sent back for saving. Each property is boxed into o and passed to
		''' SetValueIfNotNull under its field name. CONSTITUENTNAME, ORGPRIMARYADDRESSID,
		''' SPOUSENAME, CONSTITUENTTYPE, RECIPROCALCONSTITUENTTYPE and both country lists are not
		''' written. The item is new on every call and shares nothing with earlier results.
		''' </summary>
		Private Function BuildDataFormItemForSave() As DataForms.DataFormItem
			Dim dfi As New DataForms.DataFormItem()
			Dim o As Object = Nothing
			' Boxing a Nullable with no value gives Nothing, not an empty wrapper. So an unset
			' RECIPROCALCONSTITUENTID reaches SetValueIfNotNull as Nothing, while a set Guid
			' arrives as a boxed Guid.
			o = Me.RECIPROCALCONSTITUENTID
			dfi.SetValueIfNotNull("RECIPROCALCONSTITUENTID", o)
			o = Me.RECIPROCALTYPECODEID
			dfi.SetValueIfNotNull("RECIPROCALTYPECODEID", o)
			o = Me.RELATIONSHIPTYPECODEID
			dfi.SetValueIfNotNull("RELATIONSHIPTYPECODEID", o)
			' ISCONTACT starts as False, so on a new instance o is a boxed False rather than
			' Nothing, and the value is passed along even if the caller never set it.
			o = Me.ISCONTACT
			dfi.SetValueIfNotNull("ISCONTACT", o)
			o = Me.ISPRIMARYCONTACT
			dfi.SetValueIfNotNull("ISPRIMARYCONTACT", o)
			o = Me.CONTACTTYPECODEID
			dfi.SetValueIfNotNull("CONTACTTYPECODEID", o)
			o = Me.RELATIONSHIPSTARTDATE
			dfi.SetValueIfNotNull("RELATIONSHIPSTARTDATE", o)
			o = Me.RELATIONSHIPENDDATE
			dfi.SetValueIfNotNull("RELATIONSHIPENDDATE", o)
			o = Me.POSITION
			dfi.SetValueIfNotNull("POSITION", o)
			o = Me.ISPRIMARYBUSINESS
			dfi.SetValueIfNotNull("ISPRIMARYBUSINESS", o)
			o = Me.ADDADDRESS
			dfi.SetValueIfNotNull("ADDADDRESS", o)
			o = Me.ADDRESSTYPECODEID
			dfi.SetValueIfNotNull("ADDRESSTYPECODEID", o)
			o = Me.ADDRESSBLOCK
			dfi.SetValueIfNotNull("ADDRESSBLOCK", o)
			o = Me.CITY
			dfi.SetValueIfNotNull("CITY", o)
			o = Me.STATEID
			dfi.SetValueIfNotNull("STATEID", o)
			o = Me.POSTCODE
			dfi.SetValueIfNotNull("POSTCODE", o)
			o = Me.COUNTRYID
			dfi.SetValueIfNotNull("COUNTRYID", o)
			o = Me.DONOTMAIL
			dfi.SetValueIfNotNull("DONOTMAIL", o)
			o = Me.CART
			dfi.SetValueIfNotNull("CART", o)
			o = Me.LOT
			dfi.SetValueIfNotNull("LOT", o)
			o = Me.DPC
			dfi.SetValueIfNotNull("DPC", o)
			' MonthDay is passed as its storage string, not as the structure. That string matches
			' the text branch that SetValues parses, so the value survives a save-and-load round
			' trip.
			o = Me.STARTDATE.ToStorageString()
			dfi.SetValueIfNotNull("STARTDATE", o)
			o = Me.ENDDATE.ToStorageString()
			dfi.SetValueIfNotNull("ENDDATE", o)
			o = Me.PRIMARY
			dfi.SetValueIfNotNull("PRIMARY", o)
			o = Me.UPDATEMATCHINGSPOUSEADDRESSES
			dfi.SetValueIfNotNull("UPDATEMATCHINGSPOUSEADDRESSES", o)
			o = Me.OMITFROMVALIDATION
			dfi.SetValueIfNotNull("OMITFROMVALIDATION", o)
			o = Me.COUNTYCODEID
			dfi.SetValueIfNotNull("COUNTYCODEID", o)
			o = Me.CONGRESSIONALDISTRICTCODEID
			dfi.SetValueIfNotNull("CONGRESSIONALDISTRICTCODEID", o)
			o = Me.STATEHOUSEDISTRICTCODEID
			dfi.SetValueIfNotNull("STATEHOUSEDISTRICTCODEID", o)
			o = Me.STATESENATEDISTRICTCODEID
			dfi.SetValueIfNotNull("STATESENATEDISTRICTCODEID", o)
			o = Me.LOCALPRECINCTCODEID
			dfi.SetValueIfNotNull("LOCALPRECINCTCODEID", o)
			o = Me.INFOSOURCECODEID
			dfi.SetValueIfNotNull("INFOSOURCECODEID", o)
			o = Me.REGIONCODEID
			dfi.SetValueIfNotNull("REGIONCODEID", o)
			o = Me.LASTVALIDATIONATTEMPTDATE
			dfi.SetValueIfNotNull("LASTVALIDATIONATTEMPTDATE", o)
			o = Me.VALIDATIONMESSAGE
			dfi.SetValueIfNotNull("VALIDATIONMESSAGE", o)
			' Starts at 0, so unlike CONSTITUENTTYPE this value reaches SetValueIfNotNull as a
			' boxed integer even when never set.
			o = Me.CERTIFICATIONDATA
			dfi.SetValueIfNotNull("CERTIFICATIONDATA", o)
			o = Me.DONOTMAILREASONCODEID
			dfi.SetValueIfNotNull("DONOTMAILREASONCODEID", o)
			o = Me.JOBCATEGORYCODEID
			dfi.SetValueIfNotNull("JOBCATEGORYCODEID", o)
			o = Me.REPLACERELATIONSHIP
			dfi.SetValueIfNotNull("REPLACERELATIONSHIP", o)
			o = Me.REPLACEMENTRELATIONSHIPID
			dfi.SetValueIfNotNull("REPLACEMENTRELATIONSHIPID", o)
			o = Me.INFOSOURCECOMMENTS
			dfi.SetValueIfNotNull("INFOSOURCECOMMENTS", o)
			o = Me.COMMENTS
			dfi.SetValueIfNotNull("COMMENTS", o)
			o = Me.ADDPHONE
			dfi.SetValueIfNotNull("ADDPHONE", o)
			o = Me.PHONETYPECODEID
			dfi.SetValueIfNotNull("PHONETYPECODEID", o)
			o = Me.NUMBER
			dfi.SetValueIfNotNull("NUMBER", o)
			o = Me.PHONECOUNTRYID
			dfi.SetValueIfNotNull("PHONECOUNTRYID", o)
			' The phone times are converted with ToStorageString, matching the string branch that
			' SetValues parses with DataListStringValueToHourMinute.
			o = Me.PHONESTARTTIME.ToStorageString()
			dfi.SetValueIfNotNull("PHONESTARTTIME", o)
			o = Me.PHONEENDTIME.ToStorageString()
			dfi.SetValueIfNotNull("PHONEENDTIME", o)
			o = Me.PHONESTARTDATE
			dfi.SetValueIfNotNull("PHONESTARTDATE", o)
			o = Me.PHONEPRIMARY
			dfi.SetValueIfNotNull("PHONEPRIMARY", o)
			o = Me.DONOTCALL
			dfi.SetValueIfNotNull("DONOTCALL", o)
			o = Me.DONOTCALLREASONCODEID
			dfi.SetValueIfNotNull("DONOTCALLREASONCODEID", o)
			o = Me.PHONEISCONFIDENTIAL
			dfi.SetValueIfNotNull("PHONEISCONFIDENTIAL", o)
			o = Me.PHONEINFOSOURCECODEID
			dfi.SetValueIfNotNull("PHONEINFOSOURCECODEID", o)
			o = Me.PHONEINFOSOURCECOMMENTS
			dfi.SetValueIfNotNull("PHONEINFOSOURCECOMMENTS", o)
			o = Me.ADDEMAILADDRESS
			dfi.SetValueIfNotNull("ADDEMAILADDRESS", o)
			o = Me.EMAILADDRESSTYPECODEID
			dfi.SetValueIfNotNull("EMAILADDRESSTYPECODEID", o)
			o = Me.EMAILADDRESS
			dfi.SetValueIfNotNull("EMAILADDRESS", o)
			o = Me.EMAILADDRESSPRIMARY
			dfi.SetValueIfNotNull("EMAILADDRESSPRIMARY", o)
			o = Me.DONOTEMAIL
			dfi.SetValueIfNotNull("DONOTEMAIL", o)
			o = Me.EMAILADDRESSINFOSOURCECODEID
			dfi.SetValueIfNotNull("EMAILADDRESSINFOSOURCECODEID", o)
			o = Me.EMAILADDRESSINFOSOURCECOMMENTS
			dfi.SetValueIfNotNull("EMAILADDRESSINFOSOURCECOMMENTS", o)
			' The caller receives only the fields listed above, in this order. Values read by
			' SetValues but not written here do not appear.
			Return dfi
		End Function

		''' <summary>
		''' Routes the base class's load entry point to SetValues, so every load path shares the
		''' same field handling and the same Nothing guard.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataForms.DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub

		''' <summary>
		''' One row of the ZIPLOOKUPCOUNTRIES list, holding a country id and name. The outer
		''' SetValues creates and fills one of these per list entry.
		''' </summary>
		Public NotInheritable Class ZIPLOOKUPCOUNTRIES_DATAITEM
			Private _COUNTRYID As System.Nullable(Of System.Guid)
			Private _COUNTRYNAME As String

			Public Property COUNTRYID() As System.Nullable(Of System.Guid)
				Get
					Return _COUNTRYID
				End Get
				Set(ByVal value As System.Nullable(Of System.Guid))
					_COUNTRYID = value
				End Set
			End Property

			Public Property COUNTRYNAME() As String
				Get
					Return _COUNTRYNAME
				End Get
				Set(ByVal value As String)
					_COUNTRYNAME = value
				End Set
			End Property

			''' <summary>
			''' Fills a row from its item using the same found-then-assign rule as the outer class.
			''' Unlike the outer SetValues it has no Nothing check on dfi, so callers must pass a
			''' real item, as the list loop does.
			''' </summary>
			Friend Sub SetValues(ByVal dfi As DataForms.DataFormItem)
				Dim o As Object = Nothing
				Dim dffv As DataForms.DataFormFieldValue = Nothing
				Dim s As String = Nothing
				' Declared as Nothing and then set to Guid.Empty, which for a Guid is the same
				' value twice.
				Dim g As Guid = Nothing
				g = Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("COUNTRYID", g) Then
					Me.COUNTRYID = g
				End If
				s = Nothing
				If dfi.TryGetValueForPropertyAssignment("COUNTRYNAME", s) Then
					Me.COUNTRYNAME = s
				End If
			End Sub

			''' <summary>
			''' Builds the item for one row. It writes COUNTRYID and COUNTRYNAME when each boxes to
			''' something other than Nothing. The outer BuildDataFormItemForSave does not call it.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As DataForms.DataFormItem
				Dim dfi As New DataForms.DataFormItem()
				Dim o As Object = Nothing
				o = Me.COUNTRYID
				dfi.SetValueIfNotNull("COUNTRYID", o)
				o = Me.COUNTRYNAME
				dfi.SetValueIfNotNull("COUNTRYNAME", o)
				Return dfi
			End Function
		End Class

		''' <summary>
		''' One row of the VALIDATIONCOUNTRIES list, pairing a country id with a Boolean flag.
		''' Unlike the outer class's flags, BROWSABLE has no initializer and stays Nothing until a
		''' load sets it.
		''' </summary>
		Public NotInheritable Class VALIDATIONCOUNTRIES_DATAITEM
			Private _COUNTRYID As System.Nullable(Of System.Guid)
			Private _BROWSABLE As System.Nullable(Of Boolean)

			Public Property COUNTRYID() As System.Nullable(Of System.Guid)
				Get
					Return _COUNTRYID
				End Get
				Set(ByVal value As System.Nullable(Of System.Guid))
					_COUNTRYID = value
				End Set
			End Property

			Public Property BROWSABLE() As System.Nullable(Of Boolean)
				Get
					Return _BROWSABLE
				End Get
				Set(ByVal value As System.Nullable(Of Boolean))
					_BROWSABLE = value
				End Set
			End Property

			''' <summary>
			''' Same row-filling rule as ZIPLOOKUPCOUNTRIES_DATAITEM.SetValues. Missing fields leave
			''' the row's properties at Nothing, and dfi must not be Nothing.
			''' </summary>
			Friend Sub SetValues(ByVal dfi As DataForms.DataFormItem)
				Dim o As Object = Nothing
				Dim dffv As DataForms.DataFormFieldValue = Nothing
				Dim g As Guid = Nothing
				g = Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("COUNTRYID", g) Then
					Me.COUNTRYID = g
				End If
				' For a Boolean, Nothing means False, so the reset on the next line repeats the
				' same value. A found flag widens into BROWSABLE with a value present.
				Dim b As Boolean = Nothing
				b = False
				If dfi.TryGetValueForPropertyAssignment("BROWSABLE", b) Then
					Me.BROWSABLE = b
				End If
			End Sub

			''' <summary>
			''' Builds the row's item from its two properties. Because BROWSABLE starts as Nothing,
			''' it boxes to Nothing unless a load or a caller has set it.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As DataForms.DataFormItem
				Dim dfi As New DataForms.DataFormItem()
				Dim o As Object = Nothing
				o = Me.COUNTRYID
				dfi.SetValueIfNotNull("COUNTRYID", o)
				o = Me.BROWSABLE
				dfi.SetValueIfNotNull("BROWSABLE", o)
				Return dfi
			End Function
		End Class
	End Class
End Namespace
