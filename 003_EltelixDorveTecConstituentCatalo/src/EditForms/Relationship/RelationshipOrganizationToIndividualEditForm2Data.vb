Imports Eltelix.DorveTec.WebApi.DataList
Imports Eltelix.DorveTec.WebAPI
Imports BBUtility = Eltelix.DorveTec
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.Relationship
	''' <summary>
	''' Holds the field values of the organization-to-individual relationship edit form. Values come
	''' in through SetValues and go out through ToDataFormItem, which writes only part of them.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class RelationshipOrganizationToIndividualEditForm2Data
		Inherits EditFormData

		''' <summary>
		''' Passes Nothing to the base, so no record ID is set.
		''' </summary>
		Public Sub New()
			' Every property and both country arrays keep their initial values here, because
			' nothing is loaded. A caller fills the object through the setters or through
			' SetValuesFromDataFormItem before ToDataFormItem has anything to send.
			MyBase.New(Nothing)
		End Sub


		''' <summary>
		''' request is used before any check, so it must not be Nothing. A Nothing reply, or a reply
		''' without a DataFormItem, gives an object whose record ID is set but whose properties are
		''' all left at Nothing.
		''' </summary>
		Friend Sub New(reply As WebAPI.ServiceProxy.DataFormLoadReply, request As WebAPI.ServiceProxy.DataFormLoadRequest)
			' MyBase.New has to be the first statement of a constructor, which is why
			' request.RecordID is read before reply is examined at all.
			MyBase.New(request.RecordID)
			If (reply IsNot Nothing) Then
				If reply.DataFormItem IsNot Nothing Then
					' SetValues lays the reply over a newly built object, so any key the reply
					' lacks leaves that property at its initial value.
					SetValues(reply.DataFormItem)
				End If
			End If
		End Sub


		''' <summary>
		''' A Nothing item is skipped and every property stays Nothing. SetValues would fail on
		''' Nothing, because it calls methods on the item without a check.
		''' </summary>
		Public Sub New(dfi As XmlTypes.DataForms.DataFormItem)
			' No MyBase.New call appears, so the base class's parameterless constructor runs
			' implicitly before this check, and no record ID is handed to it.
			If (dfi IsNot Nothing) Then
				SetValues(dfi)
			End If
		End Sub


		Public Sub New(dataFormItemXml As System.String)
			' Overload resolution picks the String overload of SetValuesFromDataFormItem here, not
			' the DataFormItem override declared further down. The base class's parameterless
			' constructor has already run by this point.
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub


		''' <summary>
		''' Each property below uses a plain backing field with no check in its setter. Any value,
		''' Nothing included, is stored as given, and SetValues assigns through these same setters.
		''' </summary>
		Private _RELATIONSHIPCONSTITUENTID As System.Nullable(Of Guid)

		Public Property RELATIONSHIPCONSTITUENTID() As System.Nullable(Of Guid)
			Get
				Return _RELATIONSHIPCONSTITUENTID
			End Get
			Set(value As System.Nullable(Of Guid))
				_RELATIONSHIPCONSTITUENTID = value
			End Set
		End Property


		Private _RECIPROCALCONSTITUENTID As System.Nullable(Of Guid)

		Public Property RECIPROCALCONSTITUENTID() As System.Nullable(Of Guid)
			Get
				Return _RECIPROCALCONSTITUENTID
			End Get
			Set(value As System.Nullable(Of Guid))
				_RECIPROCALCONSTITUENTID = value
			End Set
		End Property


		Private _RECIPROCALTYPECODEID As System.Nullable(Of Guid)

		Public Property RECIPROCALTYPECODEID() As System.Nullable(Of Guid)
			Get
				Return _RECIPROCALTYPECODEID
			End Get
			Set(value As System.Nullable(Of Guid))
				_RECIPROCALTYPECODEID = value
			End Set
		End Property


		Private _RELATIONSHIPTYPECODEID As System.Nullable(Of Guid)

		Public Property RELATIONSHIPTYPECODEID() As System.Nullable(Of Guid)
			Get
				Return _RELATIONSHIPTYPECODEID
			End Get
			Set(value As System.Nullable(Of Guid))
				_RELATIONSHIPTYPECODEID = value
			End Set
		End Property


		Private _ORGPRIMARYADDRESSID As System.Nullable(Of Guid)

		Public Property ORGPRIMARYADDRESSID() As System.Nullable(Of Guid)
			Get
				Return _ORGPRIMARYADDRESSID
			End Get
			Set(value As System.Nullable(Of Guid))
				_ORGPRIMARYADDRESSID = value
			End Set
		End Property


		''' <summary>
		''' RELATIONSHIPSTARTDATE and RELATIONSHIPENDDATE are loaded into tmpDT, a Nullable(Of
		''' DateTime), and both are sent again on save when they hold a value.
		''' </summary>
		Private _RELATIONSHIPSTARTDATE As System.Nullable(Of DateTime)

		Public Property RELATIONSHIPSTARTDATE() As System.Nullable(Of DateTime)
			Get
				Return _RELATIONSHIPSTARTDATE
			End Get
			Set(value As System.Nullable(Of DateTime))
				_RELATIONSHIPSTARTDATE = value
			End Set
		End Property


		Private _RELATIONSHIPENDDATE As System.Nullable(Of DateTime)

		Public Property RELATIONSHIPENDDATE() As System.Nullable(Of DateTime)
			Get
				Return _RELATIONSHIPENDDATE
			End Get
			Set(value As System.Nullable(Of DateTime))
				_RELATIONSHIPENDDATE = value
			End Set
		End Property


		''' <summary>
		''' As with every Nullable(Of Boolean) flag here, Nothing and False differ:
		''' BuildDataFormItemForSave sends a stored False but adds no field for Nothing.
		''' </summary>
		Private _ISCONTACT As System.Nullable(Of Boolean)

		Public Property ISCONTACT() As System.Nullable(Of Boolean)
			Get
				Return _ISCONTACT
			End Get
			Set(value As System.Nullable(Of Boolean))
				_ISCONTACT = value
			End Set
		End Property


		Private _ISPRIMARYCONTACT As System.Nullable(Of Boolean)

		Public Property ISPRIMARYCONTACT() As System.Nullable(Of Boolean)
			Get
				Return _ISPRIMARYCONTACT
			End Get
			Set(value As System.Nullable(Of Boolean))
				_ISPRIMARYCONTACT = value
			End Set
		End Property


		Private _CONTACTTYPECODEID As System.Nullable(Of Guid)

		Public Property CONTACTTYPECODEID() As System.Nullable(Of Guid)
			Get
				Return _CONTACTTYPECODEID
			End Get
			Set(value As System.Nullable(Of Guid))
				_CONTACTTYPECODEID = value
			End Set
		End Property


		''' <summary>
		''' The square brackets only escape the identifier. Callers still write POSITION, and both
		''' SetValues and BuildDataFormItemForSave use the plain key "POSITION".
		''' </summary>
		Private _POSITION As System.String

		Public Property [POSITION]() As System.String
			Get
				Return _POSITION
			End Get
			Set(value As System.String)
				_POSITION = value
			End Set
		End Property


		Private _CONSTITUENTNAME As System.String

		Public Property CONSTITUENTNAME() As System.String
			Get
				Return _CONSTITUENTNAME
			End Get
			Set(value As System.String)
				_CONSTITUENTNAME = value
			End Set
		End Property


		Private _RECIPROCALCONSTITUENTNAME As System.String

		Public Property RECIPROCALCONSTITUENTNAME() As System.String
			Get
				Return _RECIPROCALCONSTITUENTNAME
			End Get
			Set(value As System.String)
				_RECIPROCALCONSTITUENTNAME = value
			End Set
		End Property


		Private _ISPRIMARYBUSINESS As System.Nullable(Of Boolean)

		Public Property ISPRIMARYBUSINESS() As System.Nullable(Of Boolean)
			Get
				Return _ISPRIMARYBUSINESS
			End Get
			Set(value As System.Nullable(Of Boolean))
				_ISPRIMARYBUSINESS = value
			End Set
		End Property


		Private _ISMATCHINGGIFTRELATIONSHIP As System.Nullable(Of Boolean)

		Public Property ISMATCHINGGIFTRELATIONSHIP() As System.Nullable(Of Boolean)
			Get
				Return _ISMATCHINGGIFTRELATIONSHIP
			End Get
			Set(value As System.Nullable(Of Boolean))
				_ISMATCHINGGIFTRELATIONSHIP = value
			End Set
		End Property


		Private _RELATIONADDRESSID As System.Nullable(Of Guid)

		Public Property RELATIONADDRESSID() As System.Nullable(Of Guid)
			Get
				Return _RELATIONADDRESSID
			End Get
			Set(value As System.Nullable(Of Guid))
				_RELATIONADDRESSID = value
			End Set
		End Property


		''' <summary>
		''' ADDADDRESS and EDITADDRESS are each loaded and sent on their own. No code in this class
		''' links them to each other or to RELATIONADDRESSID.
		''' </summary>
		Private _ADDADDRESS As System.Nullable(Of Boolean)

		Public Property ADDADDRESS() As System.Nullable(Of Boolean)
			Get
				Return _ADDADDRESS
			End Get
			Set(value As System.Nullable(Of Boolean))
				_ADDADDRESS = value
			End Set
		End Property


		Private _EDITADDRESS As System.Nullable(Of Boolean)

		Public Property EDITADDRESS() As System.Nullable(Of Boolean)
			Get
				Return _EDITADDRESS
			End Get
			Set(value As System.Nullable(Of Boolean))
				_EDITADDRESS = value
			End Set
		End Property


		Private _ADDRESSTYPECODEID As System.Nullable(Of Guid)

		Public Property ADDRESSTYPECODEID() As System.Nullable(Of Guid)
			Get
				Return _ADDRESSTYPECODEID
			End Get
			Set(value As System.Nullable(Of Guid))
				_ADDRESSTYPECODEID = value
			End Set
		End Property


		''' <summary>
		''' ADDRESSBLOCK, CITY, STATEID, POSTCODE, COUNTRYID, CART, DPC and LOT are all both loaded
		''' and sent, so an edit to any of them reaches the save item unless the value is Nothing.
		''' </summary>
		Private _ADDRESSBLOCK As System.String

		Public Property ADDRESSBLOCK() As System.String
			Get
				Return _ADDRESSBLOCK
			End Get
			Set(value As System.String)
				_ADDRESSBLOCK = value
			End Set
		End Property


		Private _CITY As System.String

		Public Property CITY() As System.String
			Get
				Return _CITY
			End Get
			Set(value As System.String)
				_CITY = value
			End Set
		End Property


		Private _STATEID As System.Nullable(Of Guid)

		Public Property STATEID() As System.Nullable(Of Guid)
			Get
				Return _STATEID
			End Get
			Set(value As System.Nullable(Of Guid))
				_STATEID = value
			End Set
		End Property


		Private _POSTCODE As System.String

		Public Property POSTCODE() As System.String
			Get
				Return _POSTCODE
			End Get
			Set(value As System.String)
				_POSTCODE = value
			End Set
		End Property


		Private _COUNTRYID As System.Nullable(Of Guid)

		Public Property COUNTRYID() As System.Nullable(Of Guid)
			Get
				Return _COUNTRYID
			End Get
			Set(value As System.Nullable(Of Guid))
				_COUNTRYID = value
			End Set
		End Property


		Private _CART As System.String

		Public Property CART() As System.String
			Get
				Return _CART
			End Get
			Set(value As System.String)
				_CART = value
			End Set
		End Property


		Private _DPC As System.String

		Public Property DPC() As System.String
			Get
				Return _DPC
			End Get
			Set(value As System.String)
				_DPC = value
			End Set
		End Property


		Private _LOT As System.String

		Public Property LOT() As System.String
			Get
				Return _LOT
			End Get
			Set(value As System.String)
				_LOT = value
			End Set
		End Property


		''' <summary>
		''' STARTDATE and ENDDATE use MonthDay rather than a Nullable type. BuildDataFormItemForSave
		''' calls ToStorageString on them directly, with no Nothing check of its own.
		''' </summary>
		Private _STARTDATE As BBUtility.MonthDay

		Public Property STARTDATE() As BBUtility.MonthDay
			Get
				Return _STARTDATE
			End Get
			Set(value As BBUtility.MonthDay)
				_STARTDATE = value
			End Set
		End Property


		Private _ENDDATE As BBUtility.MonthDay

		Public Property ENDDATE() As BBUtility.MonthDay
			Get
				Return _ENDDATE
			End Get
			Set(value As BBUtility.MonthDay)
				_ENDDATE = value
			End Set
		End Property


		''' <summary>
		''' [PRIMARY] is escaped in the same way as [POSITION]. The key used on load and on save is
		''' the plain string "PRIMARY".
		''' </summary>
		Private _PRIMARY As System.Nullable(Of Boolean)

		Public Property [PRIMARY]() As System.Nullable(Of Boolean)
			Get
				Return _PRIMARY
			End Get
			Set(value As System.Nullable(Of Boolean))
				_PRIMARY = value
			End Set
		End Property


		Private _DONOTMAIL As System.Nullable(Of Boolean)

		Public Property DONOTMAIL() As System.Nullable(Of Boolean)
			Get
				Return _DONOTMAIL
			End Get
			Set(value As System.Nullable(Of Boolean))
				_DONOTMAIL = value
			End Set
		End Property


		Private _SPOUSENAME As System.String

		Public Property SPOUSENAME() As System.String
			Get
				Return _SPOUSENAME
			End Get
			Set(value As System.String)
				_SPOUSENAME = value
			End Set
		End Property


		Private _SPOUSEHASMATCHINGADDRESSES As System.Nullable(Of Boolean)

		Public Property SPOUSEHASMATCHINGADDRESSES() As System.Nullable(Of Boolean)
			Get
				Return _SPOUSEHASMATCHINGADDRESSES
			End Get
			Set(value As System.Nullable(Of Boolean))
				_SPOUSEHASMATCHINGADDRESSES = value
			End Set
		End Property


		Private _UPDATEMATCHINGSPOUSEADDRESSES As System.Nullable(Of Boolean)

		Public Property UPDATEMATCHINGSPOUSEADDRESSES() As System.Nullable(Of Boolean)
			Get
				Return _UPDATEMATCHINGSPOUSEADDRESSES
			End Get
			Set(value As System.Nullable(Of Boolean))
				_UPDATEMATCHINGSPOUSEADDRESSES = value
			End Set
		End Property


		''' <summary>
		''' No code in this class reads OMITFROMVALIDATION to decide anything. The property only
		''' carries the value from load to save.
		''' </summary>
		Private _OMITFROMVALIDATION As System.Nullable(Of Boolean)

		Public Property OMITFROMVALIDATION() As System.Nullable(Of Boolean)
			Get
				Return _OMITFROMVALIDATION
			End Get
			Set(value As System.Nullable(Of Boolean))
				_OMITFROMVALIDATION = value
			End Set
		End Property


		Private _COUNTYCODEID As System.Nullable(Of Guid)

		Public Property COUNTYCODEID() As System.Nullable(Of Guid)
			Get
				Return _COUNTYCODEID
			End Get
			Set(value As System.Nullable(Of Guid))
				_COUNTYCODEID = value
			End Set
		End Property


		Private _CONGRESSIONALDISTRICTCODEID As System.Nullable(Of Guid)

		Public Property CONGRESSIONALDISTRICTCODEID() As System.Nullable(Of Guid)
			Get
				Return _CONGRESSIONALDISTRICTCODEID
			End Get
			Set(value As System.Nullable(Of Guid))
				_CONGRESSIONALDISTRICTCODEID = value
			End Set
		End Property


		Private _STATEHOUSEDISTRICTCODEID As System.Nullable(Of Guid)

		Public Property STATEHOUSEDISTRICTCODEID() As System.Nullable(Of Guid)
			Get
				Return _STATEHOUSEDISTRICTCODEID
			End Get
			Set(value As System.Nullable(Of Guid))
				_STATEHOUSEDISTRICTCODEID = value
			End Set
		End Property


		Private _STATESENATEDISTRICTCODEID As System.Nullable(Of Guid)

		Public Property STATESENATEDISTRICTCODEID() As System.Nullable(Of Guid)
			Get
				Return _STATESENATEDISTRICTCODEID
			End Get
			Set(value As System.Nullable(Of Guid))
				_STATESENATEDISTRICTCODEID = value
			End Set
		End Property


		Private _LOCALPRECINCTCODEID As System.Nullable(Of Guid)

		Public Property LOCALPRECINCTCODEID() As System.Nullable(Of Guid)
			Get
				Return _LOCALPRECINCTCODEID
			End Get
			Set(value As System.Nullable(Of Guid))
				_LOCALPRECINCTCODEID = value
			End Set
		End Property


		Private _INFOSOURCECODEID As System.Nullable(Of Guid)

		Public Property INFOSOURCECODEID() As System.Nullable(Of Guid)
			Get
				Return _INFOSOURCECODEID
			End Get
			Set(value As System.Nullable(Of Guid))
				_INFOSOURCECODEID = value
			End Set
		End Property


		Private _REGIONCODEID As System.Nullable(Of Guid)

		Public Property REGIONCODEID() As System.Nullable(Of Guid)
			Get
				Return _REGIONCODEID
			End Get
			Set(value As System.Nullable(Of Guid))
				_REGIONCODEID = value
			End Set
		End Property


		Private _LASTVALIDATIONATTEMPTDATE As System.Nullable(Of DateTime)

		Public Property LASTVALIDATIONATTEMPTDATE() As System.Nullable(Of DateTime)
			Get
				Return _LASTVALIDATIONATTEMPTDATE
			End Get
			Set(value As System.Nullable(Of DateTime))
				_LASTVALIDATIONATTEMPTDATE = value
			End Set
		End Property


		Private _VALIDATIONMESSAGE As System.String

		Public Property VALIDATIONMESSAGE() As System.String
			Get
				Return _VALIDATIONMESSAGE
			End Get
			Set(value As System.String)
				_VALIDATIONMESSAGE = value
			End Set
		End Property


		''' <summary>
		''' CERTIFICATIONDATA is the only Integer field. It is read from the raw field value rather
		''' than through a typed lookup, so a string form can be parsed as well.
		''' </summary>
		Private _CERTIFICATIONDATA As System.Nullable(Of Integer)

		Public Property CERTIFICATIONDATA() As System.Nullable(Of Integer)
			Get
				Return _CERTIFICATIONDATA
			End Get
			Set(value As System.Nullable(Of Integer))
				_CERTIFICATIONDATA = value
			End Set
		End Property


		Private _NCOALASTSUBMITDATE As System.Nullable(Of DateTime)

		Public Property NCOALASTSUBMITDATE() As System.Nullable(Of DateTime)
			Get
				Return _NCOALASTSUBMITDATE
			End Get
			Set(value As System.Nullable(Of DateTime))
				_NCOALASTSUBMITDATE = value
			End Set
		End Property


		Private _NCOARETURN As System.String

		Public Property NCOARETURN() As System.String
			Get
				Return _NCOARETURN
			End Get
			Set(value As System.String)
				_NCOARETURN = value
			End Set
		End Property


		Private _NCOAFOOTNOTE As System.String

		Public Property NCOAFOOTNOTE() As System.String
			Get
				Return _NCOAFOOTNOTE
			End Get
			Set(value As System.String)
				_NCOAFOOTNOTE = value
			End Set
		End Property


		Private _NCOADPVFOOTNOTE As System.String

		Public Property NCOADPVFOOTNOTE() As System.String
			Get
				Return _NCOADPVFOOTNOTE
			End Get
			Set(value As System.String)
				_NCOADPVFOOTNOTE = value
			End Set
		End Property


		''' <summary>
		''' NCOAMOVEDATE is the only FuzzyDate field. On load it is converted from a string by
		''' DataListStringValueToFuzzyDate or cast directly, in the same way as STARTDATE.
		''' </summary>
		Private _NCOAMOVEDATE As BBUtility.FuzzyDate

		Public Property NCOAMOVEDATE() As BBUtility.FuzzyDate
			Get
				Return _NCOAMOVEDATE
			End Get
			Set(value As BBUtility.FuzzyDate)
				_NCOAMOVEDATE = value
			End Set
		End Property


		Private _NCOADMASUPPRESSION As System.Nullable(Of Boolean)

		Public Property NCOADMASUPPRESSION() As System.Nullable(Of Boolean)
			Get
				Return _NCOADMASUPPRESSION
			End Get
			Set(value As System.Nullable(Of Boolean))
				_NCOADMASUPPRESSION = value
			End Set
		End Property


		Private _NCOAMAILGRADE As System.String

		Public Property NCOAMAILGRADE() As System.String
			Get
				Return _NCOAMAILGRADE
			End Get
			Set(value As System.String)
				_NCOAMAILGRADE = value
			End Set
		End Property


		''' <summary>
		''' Both country lists are filled only by SetValues and are never written by
		''' BuildDataFormItemForSave. They stay Nothing until a load supplies them.
		''' </summary>
		Public ZIPLOOKUPCOUNTRIES As ZIPLOOKUPCOUNTRIES_DATAITEM()


		''' <summary>
		''' This array is filled from the VALIDATIONCOUNTRIES key, with one
		''' VALIDATIONCOUNTRIES_DATAITEM per child item, each holding a COUNTRYID and a BROWSABLE
		''' flag.
		''' </summary>
		Public VALIDATIONCOUNTRIES As VALIDATIONCOUNTRIES_DATAITEM()


		''' <summary>
		''' UPDATECONTACTS is the last field BuildDataFormItemForSave writes, so it is the final
		''' entry in every save item where it is set.
		''' </summary>
		Private _UPDATECONTACTS As System.Nullable(Of Boolean)

		Public Property UPDATECONTACTS() As System.Nullable(Of Boolean)
			Get
				Return _UPDATECONTACTS
			End Get
			Set(value As System.Nullable(Of Boolean))
				_UPDATECONTACTS = value
			End Set
		End Property


		Private _HASCONTACTS As System.Nullable(Of Boolean)

		Public Property HASCONTACTS() As System.Nullable(Of Boolean)
			Get
				Return _HASCONTACTS
			End Get
			Set(value As System.Nullable(Of Boolean))
				_HASCONTACTS = value
			End Set
		End Property

		''' <summary>
		''' The ID is taken from RelationshipOrganizationToIndividualEditForm2.SpecId, so this data
		''' object reports the same form instance ID that type exposes.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID As Guid
			Get
				Return RelationshipOrganizationToIndividualEditForm2.SpecId
			End Get
		End Property

		''' <summary>
		''' Builds a new item on each call, so later changes to this object do not alter an item
		''' already returned.
		''' </summary>
		Public Overrides Function ToDataFormItem() As XmlTypes.DataForms.DataFormItem
			' BuildDataFormItemForSave is Private, so this override is the only route from outside
			' the class to the save item.
			Return Me.BuildDataFormItemForSave()
		End Function

		''' <summary>
		''' Reads each known key from dfi. A property changes only when its lookup returns True, and
		''' a missing key leaves the current value in place. Calling this on an object that already
		''' holds data therefore overlays it rather than resetting it. dfi must not be Nothing,
		''' because its methods are called without a check.
		''' </summary>
		Friend Sub SetValues(dfi As XmlTypes.DataForms.DataFormItem)
			' objValue and dffldValue serve only the raw TryGetValue blocks for the MonthDay,
			' Integer, FuzzyDate and country-list keys. Those blocks look at the field value's
			' run-time type before they convert it.
			Dim objValue As System.Object = Nothing
			Dim dffldValue As XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim tmpDT As System.Nullable(Of DateTime)
			Dim tmpBool As Boolean
			Dim tmpString As String = Nothing
			Dim tmpGuid As Guid = Nothing
			' tmpGuid is a plain Guid, so a found ID is always stored with a value. An ID property
			' stays Nothing only when its lookup returns False.
			If (dfi.TryGetValueForPropertyAssignment("RELATIONSHIPCONSTITUENTID", tmpGuid)) Then
				' Assigning the plain Guid to the Nullable property wraps it, so HasValue is True
				' after any successful lookup, whatever Guid came back.
				Me.RELATIONSHIPCONSTITUENTID = tmpGuid
			End If
			' The temporary is reset before each lookup, so every key starts from an empty Guid
			' and not from the previous key's value.
			tmpGuid = Nothing
			If (dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTID", tmpGuid)) Then
				Me.RECIPROCALCONSTITUENTID = tmpGuid
			End If
			tmpGuid = Nothing
			If (dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODEID", tmpGuid)) Then
				Me.RECIPROCALTYPECODEID = tmpGuid
			End If
			tmpGuid = Nothing
			If (dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", tmpGuid)) Then
				Me.RELATIONSHIPTYPECODEID = tmpGuid
			End If
			tmpGuid = Nothing
			If (dfi.TryGetValueForPropertyAssignment("ORGPRIMARYADDRESSID", tmpGuid)) Then
				Me.ORGPRIMARYADDRESSID = tmpGuid
			End If
			' tmpDT is a Nullable(Of DateTime) declared without an initializer, so it starts with
			' no value. It is the only temporary here whose type can pass Nothing into its
			' property.
			If (dfi.TryGetValueForPropertyAssignment("RELATIONSHIPSTARTDATE", tmpDT)) Then
				Me.RELATIONSHIPSTARTDATE = tmpDT
			End If
			If (dfi.TryGetValueForPropertyAssignment("RELATIONSHIPENDDATE", tmpDT)) Then
				Me.RELATIONSHIPENDDATE = tmpDT
			End If
			' tmpBool is a plain Boolean, so a found flag is stored as True or False and never as
			' Nothing. Each lookup starts from False.
			tmpBool = Nothing
			' Assigning the plain Boolean to ISCONTACT wraps it. A found False is therefore stored
			' as False and later sent on save, rather than dropped as Nothing.
			If (dfi.TryGetValueForPropertyAssignment("ISCONTACT", tmpBool)) Then
				Me.ISCONTACT = tmpBool
			End If
			tmpBool = Nothing
			If (dfi.TryGetValueForPropertyAssignment("ISPRIMARYCONTACT", tmpBool)) Then
				Me.ISPRIMARYCONTACT = tmpBool
			End If
			tmpGuid = Nothing
			If (dfi.TryGetValueForPropertyAssignment("CONTACTTYPECODEID", tmpGuid)) Then
				Me.CONTACTTYPECODEID = tmpGuid
			End If
			tmpString = Nothing
			' tmpString is a reference type. Whether a found key sets POSITION to text or to
			' Nothing depends on what TryGetValueForPropertyAssignment writes into it.
			If (dfi.TryGetValueForPropertyAssignment("POSITION", tmpString)) Then
				Me.POSITION = tmpString
			End If
			tmpString = Nothing
			If (dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", tmpString)) Then
				Me.CONSTITUENTNAME = tmpString
			End If
			tmpString = Nothing
			If (dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTNAME", tmpString)) Then
				Me.RECIPROCALCONSTITUENTNAME = tmpString
			End If
			tmpBool = Nothing
			If (dfi.TryGetValueForPropertyAssignment("ISPRIMARYBUSINESS", tmpBool)) Then
				Me.ISPRIMARYBUSINESS = tmpBool
			End If
			tmpBool = Nothing
			If (dfi.TryGetValueForPropertyAssignment("ISMATCHINGGIFTRELATIONSHIP", tmpBool)) Then
				Me.ISMATCHINGGIFTRELATIONSHIP = tmpBool
			End If
			tmpGuid = Nothing
			If (dfi.TryGetValueForPropertyAssignment("RELATIONADDRESSID", tmpGuid)) Then
				Me.RELATIONADDRESSID = tmpGuid
			End If
			tmpBool = Nothing
			If (dfi.TryGetValueForPropertyAssignment("ADDADDRESS", tmpBool)) Then
				Me.ADDADDRESS = tmpBool
			End If
			tmpBool = Nothing
			If (dfi.TryGetValueForPropertyAssignment("EDITADDRESS", tmpBool)) Then
				Me.EDITADDRESS = tmpBool
			End If
			tmpGuid = Nothing
			If (dfi.TryGetValueForPropertyAssignment("ADDRESSTYPECODEID", tmpGuid)) Then
				Me.ADDRESSTYPECODEID = tmpGuid
			End If
			tmpString = Nothing
			If (dfi.TryGetValueForPropertyAssignment("ADDRESSBLOCK", tmpString)) Then
				Me.ADDRESSBLOCK = tmpString
			End If
			tmpString = Nothing
			' Example: if dfi has a CITY key but no ADDRESSBLOCK key, only CITY changes. An
			' ADDRESSBLOCK set earlier through its setter survives and is still sent by
			' BuildDataFormItemForSave.
			If (dfi.TryGetValueForPropertyAssignment("CITY", tmpString)) Then
				Me.CITY = tmpString
			End If
			tmpGuid = Nothing
			If (dfi.TryGetValueForPropertyAssignment("STATEID", tmpGuid)) Then
				Me.STATEID = tmpGuid
			End If
			tmpString = Nothing
			If (dfi.TryGetValueForPropertyAssignment("POSTCODE", tmpString)) Then
				Me.POSTCODE = tmpString
			End If
			tmpGuid = Nothing
			If (dfi.TryGetValueForPropertyAssignment("COUNTRYID", tmpGuid)) Then
				Me.COUNTRYID = tmpGuid
			End If
			tmpString = Nothing
			If (dfi.TryGetValueForPropertyAssignment("CART", tmpString)) Then
				Me.CART = tmpString
			End If
			tmpString = Nothing
			If (dfi.TryGetValueForPropertyAssignment("DPC", tmpString)) Then
				Me.DPC = tmpString
			End If
			tmpString = Nothing
			If (dfi.TryGetValueForPropertyAssignment("LOT", tmpString)) Then
				Me.LOT = tmpString
			End If
			' Both raw-lookup variables are cleared before each TryGetValue block, so each block
			' starts from Nothing and never from the previous key's field value.
			objValue = Nothing
			dffldValue = Nothing
			' STARTDATE can arrive as a string, which DataListStringValueToMonthDay parses, or as
			' a MonthDay. Nothing and DBNull leave the property unchanged, and any other type
			' makes the CType conversion throw.
			If (dfi.TryGetValue("STARTDATE", dffldValue)) Then
				If (dffldValue IsNot Nothing) Then
					objValue = dffldValue.Value
					If (objValue IsNot Nothing AndAlso Not objValue Is System.DBNull.Value) Then
						If (TypeOf objValue Is System.String) Then
							' The parsed MonthDay replaces STARTDATE outright. How the text is
							' read, and what unreadable text yields, is left to
							' DataListStringValueToMonthDay.
							Me.STARTDATE = Eltelix.DorveTec.DataListUtility.DataListStringValueToMonthDay(CType(objValue, String))
						Else
							Me.STARTDATE = CType(objValue, Eltelix.DorveTec.MonthDay)
						End If
					End If
				End If
			End If
			' The reset is repeated so that the ENDDATE block starts from Nothing and not from
			' STARTDATE's field value.
			objValue = Nothing
			dffldValue = Nothing
			' ENDDATE uses the same rules as STARTDATE.
			If (dfi.TryGetValue("ENDDATE", dffldValue)) Then
				If (dffldValue IsNot Nothing) Then
					objValue = dffldValue.Value
					If (objValue IsNot Nothing AndAlso Not objValue Is System.DBNull.Value) Then
						If (TypeOf objValue Is System.String) Then
							Me.ENDDATE = Eltelix.DorveTec.DataListUtility.DataListStringValueToMonthDay(CType(objValue, String))
						Else
							Me.ENDDATE = CType(objValue, Eltelix.DorveTec.MonthDay)
						End If
					End If
				End If
			End If
			tmpBool = Nothing
			' PRIMARY, DONOTMAIL and the two spouse flags all use the same plain Boolean
			' temporary, so each found key gives a definite True or False.
			If (dfi.TryGetValueForPropertyAssignment("PRIMARY", tmpBool)) Then
				Me.PRIMARY = tmpBool
			End If
			tmpBool = Nothing
			If (dfi.TryGetValueForPropertyAssignment("DONOTMAIL", tmpBool)) Then
				Me.DONOTMAIL = tmpBool
			End If
			tmpString = Nothing
			If (dfi.TryGetValueForPropertyAssignment("SPOUSENAME", tmpString)) Then
				Me.SPOUSENAME = tmpString
			End If
			tmpBool = Nothing
			If (dfi.TryGetValueForPropertyAssignment("SPOUSEHASMATCHINGADDRESSES", tmpBool)) Then
				Me.SPOUSEHASMATCHINGADDRESSES = tmpBool
			End If
			tmpBool = Nothing
			If (dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGSPOUSEADDRESSES", tmpBool)) Then
				Me.UPDATEMATCHINGSPOUSEADDRESSES = tmpBool
			End If
			tmpBool = Nothing
			If (dfi.TryGetValueForPropertyAssignment("OMITFROMVALIDATION", tmpBool)) Then
				Me.OMITFROMVALIDATION = tmpBool
			End If
			' COUNTYCODEID through REGIONCODEID are read here in the same order in which
			' BuildDataFormItemForSave writes them back, and each one round-trips unless it is
			' Nothing.
			tmpGuid = Nothing
			If (dfi.TryGetValueForPropertyAssignment("COUNTYCODEID", tmpGuid)) Then
				Me.COUNTYCODEID = tmpGuid
			End If
			tmpGuid = Nothing
			If (dfi.TryGetValueForPropertyAssignment("CONGRESSIONALDISTRICTCODEID", tmpGuid)) Then
				Me.CONGRESSIONALDISTRICTCODEID = tmpGuid
			End If
			tmpGuid = Nothing
			If (dfi.TryGetValueForPropertyAssignment("STATEHOUSEDISTRICTCODEID", tmpGuid)) Then
				Me.STATEHOUSEDISTRICTCODEID = tmpGuid
			End If
			tmpGuid = Nothing
			If (dfi.TryGetValueForPropertyAssignment("STATESENATEDISTRICTCODEID", tmpGuid)) Then
				Me.STATESENATEDISTRICTCODEID = tmpGuid
			End If
			tmpGuid = Nothing
			If (dfi.TryGetValueForPropertyAssignment("LOCALPRECINCTCODEID", tmpGuid)) Then
				Me.LOCALPRECINCTCODEID = tmpGuid
			End If
			tmpGuid = Nothing
			If (dfi.TryGetValueForPropertyAssignment("INFOSOURCECODEID", tmpGuid)) Then
				Me.INFOSOURCECODEID = tmpGuid
			End If
			tmpGuid = Nothing
			If (dfi.TryGetValueForPropertyAssignment("REGIONCODEID", tmpGuid)) Then
				Me.REGIONCODEID = tmpGuid
			End If
			' LASTVALIDATIONATTEMPTDATE is loaded and also sent on save, unlike NCOALASTSUBMITDATE
			' further down, which is only loaded.
			If (dfi.TryGetValueForPropertyAssignment("LASTVALIDATIONATTEMPTDATE", tmpDT)) Then
				Me.LASTVALIDATIONATTEMPTDATE = tmpDT
			End If
			tmpString = Nothing
			If (dfi.TryGetValueForPropertyAssignment("VALIDATIONMESSAGE", tmpString)) Then
				Me.VALIDATIONMESSAGE = tmpString
			End If
			objValue = Nothing
			dffldValue = Nothing
			' CERTIFICATIONDATA arrives either as a string, parsed by DataListStringValueToInt, or
			' as a value converted to Nullable(Of Integer). Nothing and DBNull leave the property
			' unchanged.
			If (dfi.TryGetValue("CERTIFICATIONDATA", dffldValue)) Then
				If (dffldValue IsNot Nothing) Then
					objValue = dffldValue.Value
					If (objValue IsNot Nothing AndAlso Not objValue Is System.DBNull.Value) Then
						If (TypeOf objValue Is System.String) Then
							' The result of DataListStringValueToInt replaces CERTIFICATIONDATA
							' outright. How an unparseable string is handled depends on that
							' helper, not on this class.
							Me.CERTIFICATIONDATA = Eltelix.DorveTec.DataListUtility.DataListStringValueToInt(CType(objValue, String))
						Else
							Me.CERTIFICATIONDATA = CType(objValue, System.Nullable(Of Integer))
						End If
					End If
				End If
			End If
			If (dfi.TryGetValueForPropertyAssignment("NCOALASTSUBMITDATE", tmpDT)) Then
				Me.NCOALASTSUBMITDATE = tmpDT
			End If
			tmpString = Nothing
			If (dfi.TryGetValueForPropertyAssignment("NCOARETURN", tmpString)) Then
				Me.NCOARETURN = tmpString
			End If
			tmpString = Nothing
			If (dfi.TryGetValueForPropertyAssignment("NCOAFOOTNOTE", tmpString)) Then
				Me.NCOAFOOTNOTE = tmpString
			End If
			tmpString = Nothing
			If (dfi.TryGetValueForPropertyAssignment("NCOADPVFOOTNOTE", tmpString)) Then
				Me.NCOADPVFOOTNOTE = tmpString
			End If
			objValue = Nothing
			dffldValue = Nothing
			' NCOAMOVEDATE follows the same pattern and uses DataListStringValueToFuzzyDate for
			' strings.
			If (dfi.TryGetValue("NCOAMOVEDATE", dffldValue)) Then
				If (dffldValue IsNot Nothing) Then
					objValue = dffldValue.Value
					If (objValue IsNot Nothing AndAlso Not objValue Is System.DBNull.Value) Then
						If (TypeOf objValue Is System.String) Then
							Me.NCOAMOVEDATE = Eltelix.DorveTec.DataListUtility.DataListStringValueToFuzzyDate(CType(objValue, String))
						Else
							Me.NCOAMOVEDATE = CType(objValue, Eltelix.DorveTec.FuzzyDate)
						End If
					End If
				End If
			End If
			tmpBool = Nothing
			If (dfi.TryGetValueForPropertyAssignment("NCOADMASUPPRESSION", tmpBool)) Then
				Me.NCOADMASUPPRESSION = tmpBool
			End If
			tmpString = Nothing
			If (dfi.TryGetValueForPropertyAssignment("NCOAMAILGRADE", tmpString)) Then
				Me.NCOAMAILGRADE = tmpString
			End If
			objValue = Nothing
			dffldValue = Nothing
			' ZIPLOOKUPCOUNTRIES is read from the raw field value because its value holds a set of
			' child items rather than a single value.
			If (dfi.TryGetValue("ZIPLOOKUPCOUNTRIES", dffldValue)) Then
				If (dffldValue IsNot Nothing) Then
					objValue = dffldValue.Value
					If (objValue IsNot Nothing AndAlso Not objValue Is System.DBNull.Value) Then
						' Items is resolved at run time, so the field value must expose an Items
						' member. When Items is Nothing, the property keeps its earlier array.
						objValue = objValue.Items
						If (objValue IsNot Nothing) Then
							' A new list is built on every load, so the resulting array never
							' shares storage with an earlier ZIPLOOKUPCOUNTRIES array.
							Dim objTempList As New List(Of ZIPLOOKUPCOUNTRIES_DATAITEM)
							' Every child must be a DataFormItem, because the loop's typed
							' variable throws for any other element. Children keep their incoming
							' order. An empty Items gives an empty array, not Nothing.
							For Each chldIn As XmlTypes.DataForms.DataFormItem In CType(objValue, System.Collections.IEnumerable)
								Dim newChld As New ZIPLOOKUPCOUNTRIES_DATAITEM
								' Each child goes through the row type's own SetValues. A child
								' without a COUNTRYNAME key therefore leaves that row's
								' COUNTRYNAME as Nothing.
								newChld.SetValues(chldIn)
								objTempList.Add(newChld)
							Next
							' Example: child items A, B and C become elements 0, 1 and 2 of the
							' new array, in that order.
							objValue = objTempList.ToArray()
							' The whole array is replaced, and earlier entries are not merged with
							' the new ones.
							Me.ZIPLOOKUPCOUNTRIES = CType(objValue, ZIPLOOKUPCOUNTRIES_DATAITEM())
						End If
					End If
				End If
			End If
			objValue = Nothing
			dffldValue = Nothing
			If (dfi.TryGetValue("VALIDATIONCOUNTRIES", dffldValue)) Then
				If (dffldValue IsNot Nothing) Then
					objValue = dffldValue.Value
					If (objValue IsNot Nothing AndAlso Not objValue Is System.DBNull.Value) Then
						' VALIDATIONCOUNTRIES uses the same run-time Items lookup and the same
						' child rules as ZIPLOOKUPCOUNTRIES.
						objValue = objValue.Items
						If (objValue IsNot Nothing) Then
							Dim objTempList As New List(Of VALIDATIONCOUNTRIES_DATAITEM)
							' Here too every child must be a DataFormItem. Each row's own
							' SetValues reads only COUNTRYID and BROWSABLE from it.
							For Each chldIn As XmlTypes.DataForms.DataFormItem In CType(objValue, System.Collections.IEnumerable)
								Dim newChld As New VALIDATIONCOUNTRIES_DATAITEM
								newChld.SetValues(chldIn)
								objTempList.Add(newChld)
							Next
							objValue = objTempList.ToArray()
							' The new array replaces VALIDATIONCOUNTRIES wholesale, just as
							' ZIPLOOKUPCOUNTRIES is replaced above.
							Me.VALIDATIONCOUNTRIES = CType(objValue, VALIDATIONCOUNTRIES_DATAITEM())
						End If
					End If
				End If
			End If
			tmpBool = Nothing
			' Every key in SetValues sets a different property, so the order of these lookups does
			' not change the final state of the object.
			If (dfi.TryGetValueForPropertyAssignment("UPDATECONTACTS", tmpBool)) Then
				Me.UPDATECONTACTS = tmpBool
			End If
			tmpBool = Nothing
			If (dfi.TryGetValueForPropertyAssignment("HASCONTACTS", tmpBool)) Then
				Me.HASCONTACTS = tmpBool
			End If
		End Sub

		''' <summary>
		''' Only the values the save needs are written here. Some values are loaded by SetValues but
		''' never sent: the two constituent IDs, ORGPRIMARYADDRESSID, the three name fields,
		''' SPOUSEHASMATCHINGADDRESSES, HASCONTACTS, the NCOA fields and both country lists.
		''' Changing any of these on this object does not change what is saved.
		''' </summary>
		Private Function BuildDataFormItemForSave() As XmlTypes.DataForms.DataFormItem
			' A new DataFormItem is made on each call, and fields are added in the order the
			' properties are written below.
			Dim dfi As New XmlTypes.DataForms.DataFormItem
			Dim objValue As System.Object = Nothing
			' Boxing a Nullable(Of Guid) that has no value into Object gives a Nothing reference,
			' and SetValueIfNotNull checks for exactly that. A Nullable that holds a value boxes
			' as a plain Guid.
			objValue = Me.RECIPROCALTYPECODEID
			' Each value goes through SetValueIfNotNull, so a property left as Nothing adds no
			' field to the save item.
			dfi.SetValueIfNotNull("RECIPROCALTYPECODEID", objValue)
			objValue = Me.RELATIONSHIPTYPECODEID
			dfi.SetValueIfNotNull("RELATIONSHIPTYPECODEID", objValue)
			objValue = Me.RELATIONSHIPSTARTDATE
			dfi.SetValueIfNotNull("RELATIONSHIPSTARTDATE", objValue)
			objValue = Me.RELATIONSHIPENDDATE
			dfi.SetValueIfNotNull("RELATIONSHIPENDDATE", objValue)
			' A Nullable(Of Boolean) holding False boxes as a Boolean False, not Nothing, so a
			' cleared flag is still sent. Only a flag that was never set is left out.
			objValue = Me.ISCONTACT
			dfi.SetValueIfNotNull("ISCONTACT", objValue)
			objValue = Me.ISPRIMARYCONTACT
			dfi.SetValueIfNotNull("ISPRIMARYCONTACT", objValue)
			objValue = Me.CONTACTTYPECODEID
			dfi.SetValueIfNotNull("CONTACTTYPECODEID", objValue)
			' POSITION is a String placed straight into objValue, so a Nothing string is skipped
			' in the same way as an empty Nullable.
			objValue = Me.POSITION
			dfi.SetValueIfNotNull("POSITION", objValue)
			objValue = Me.ISPRIMARYBUSINESS
			dfi.SetValueIfNotNull("ISPRIMARYBUSINESS", objValue)
			objValue = Me.ISMATCHINGGIFTRELATIONSHIP
			dfi.SetValueIfNotNull("ISMATCHINGGIFTRELATIONSHIP", objValue)
			objValue = Me.RELATIONADDRESSID
			dfi.SetValueIfNotNull("RELATIONADDRESSID", objValue)
			objValue = Me.ADDADDRESS
			dfi.SetValueIfNotNull("ADDADDRESS", objValue)
			objValue = Me.EDITADDRESS
			dfi.SetValueIfNotNull("EDITADDRESS", objValue)
			objValue = Me.ADDRESSTYPECODEID
			dfi.SetValueIfNotNull("ADDRESSTYPECODEID", objValue)
			' Example: with CITY set and ADDRESSBLOCK left as Nothing, the save item gets a CITY
			' field and no ADDRESSBLOCK field at all.
			objValue = Me.ADDRESSBLOCK
			dfi.SetValueIfNotNull("ADDRESSBLOCK", objValue)
			objValue = Me.CITY
			dfi.SetValueIfNotNull("CITY", objValue)
			objValue = Me.STATEID
			dfi.SetValueIfNotNull("STATEID", objValue)
			objValue = Me.POSTCODE
			dfi.SetValueIfNotNull("POSTCODE", objValue)
			objValue = Me.COUNTRYID
			dfi.SetValueIfNotNull("COUNTRYID", objValue)
			objValue = Me.CART
			dfi.SetValueIfNotNull("CART", objValue)
			objValue = Me.DPC
			dfi.SetValueIfNotNull("DPC", objValue)
			objValue = Me.LOT
			dfi.SetValueIfNotNull("LOT", objValue)
			' STARTDATE and ENDDATE are sent as storage strings, not as MonthDay values. SetValues
			' accepts either a string or a MonthDay when it reads them back.
			objValue = Me.STARTDATE.ToStorageString()
			dfi.SetValueIfNotNull("STARTDATE", objValue)
			objValue = Me.ENDDATE.ToStorageString()
			dfi.SetValueIfNotNull("ENDDATE", objValue)
			objValue = Me.PRIMARY
			dfi.SetValueIfNotNull("PRIMARY", objValue)
			objValue = Me.DONOTMAIL
			dfi.SetValueIfNotNull("DONOTMAIL", objValue)
			' UPDATEMATCHINGSPOUSEADDRESSES is sent, while the loaded SPOUSEHASMATCHINGADDRESSES
			' beside it on the form is not.
			objValue = Me.UPDATEMATCHINGSPOUSEADDRESSES
			dfi.SetValueIfNotNull("UPDATEMATCHINGSPOUSEADDRESSES", objValue)
			objValue = Me.OMITFROMVALIDATION
			dfi.SetValueIfNotNull("OMITFROMVALIDATION", objValue)
			objValue = Me.COUNTYCODEID
			dfi.SetValueIfNotNull("COUNTYCODEID", objValue)
			objValue = Me.CONGRESSIONALDISTRICTCODEID
			dfi.SetValueIfNotNull("CONGRESSIONALDISTRICTCODEID", objValue)
			objValue = Me.STATEHOUSEDISTRICTCODEID
			dfi.SetValueIfNotNull("STATEHOUSEDISTRICTCODEID", objValue)
			objValue = Me.STATESENATEDISTRICTCODEID
			dfi.SetValueIfNotNull("STATESENATEDISTRICTCODEID", objValue)
			objValue = Me.LOCALPRECINCTCODEID
			dfi.SetValueIfNotNull("LOCALPRECINCTCODEID", objValue)
			objValue = Me.INFOSOURCECODEID
			dfi.SetValueIfNotNull("INFOSOURCECODEID", objValue)
			objValue = Me.REGIONCODEID
			dfi.SetValueIfNotNull("REGIONCODEID", objValue)
			' LASTVALIDATIONATTEMPTDATE, VALIDATIONMESSAGE and CERTIFICATIONDATA round-trip:
			' whatever SetValues loaded is sent back, unless it is Nothing.
			objValue = Me.LASTVALIDATIONATTEMPTDATE
			dfi.SetValueIfNotNull("LASTVALIDATIONATTEMPTDATE", objValue)
			objValue = Me.VALIDATIONMESSAGE
			dfi.SetValueIfNotNull("VALIDATIONMESSAGE", objValue)
			objValue = Me.CERTIFICATIONDATA
			dfi.SetValueIfNotNull("CERTIFICATIONDATA", objValue)
			objValue = Me.UPDATECONTACTS
			dfi.SetValueIfNotNull("UPDATECONTACTS", objValue)
			' No country-list rows are added, so the row types' own BuildDataFormItemForSave
			' methods are never reached from this method.
			Return dfi
		End Function


		''' <summary>
		''' Routes the load through SetValues, so the same missing-key rules apply. dataFormItem
		''' must not be Nothing.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			' As a Public override, this lets code that holds the object only as EditFormData load
			' values without knowing this class.
			Me.SetValues(dataFormItem)
		End Sub

		''' <summary>
		''' Country record.
		''' </summary>
		Public NotInheritable Class ZIPLOOKUPCOUNTRIES_DATAITEM

			''' <summary>
			''' The row type has no Inherits clause, so MyBase.New() calls Object's constructor, and
			''' both properties start as Nothing.
			''' </summary>
			Public Sub New()
				MyBase.New()
			End Sub

			Private _COUNTRYID As System.Nullable(Of Guid)
			Public Property COUNTRYID As System.Nullable(Of Guid)
				Get
					Return _COUNTRYID
				End Get
				Set(value As System.Nullable(Of Guid))
					_COUNTRYID = value
				End Set
			End Property

			Private _COUNTRYNAME As System.String
			Public Property COUNTRYNAME As System.String
				Get
					Return _COUNTRYNAME
				End Get
				Set(value As System.String)
					_COUNTRYNAME = value
				End Set
			End Property


			''' <summary>
			''' A found COUNTRYID is always stored with a value. A missing key leaves a property
			''' unchanged.
			''' </summary>
			Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				Dim objValue As Object = Nothing
				Dim dffldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
				Dim propTempVariable As String = Nothing
				Dim tmpGuid As Guid = Nothing
				If (dfi.TryGetValueForPropertyAssignment("COUNTRYID", tmpGuid)) Then
					Me.COUNTRYID = tmpGuid
				End If
				propTempVariable = Nothing
				If (dfi.TryGetValueForPropertyAssignment("COUNTRYNAME", propTempVariable)) Then
					' The unqualified COUNTRYNAME is the row's own property, exactly the same as
					' Me.COUNTRYNAME.
					COUNTRYNAME = propTempVariable
				End If
			End Sub


			''' <summary>
			''' Builds one child row, and properties left as Nothing add no field. The parent's
			''' BuildDataFormItemForSave does not call this.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				' Example: a row with COUNTRYID set and COUNTRYNAME left as Nothing gives an item
				' with a COUNTRYID field only.
				Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				Dim objValue As Object = Nothing
				objValue = Me.COUNTRYID
				dfi.SetValueIfNotNull("COUNTRYID", objValue)
				objValue = Me.COUNTRYNAME
				dfi.SetValueIfNotNull("COUNTRYNAME", objValue)
				Return dfi
			End Function
		End Class

		''' <summary>
		''' One row of VALIDATIONCOUNTRIES, filled by the parent's SetValues.
		''' </summary>
		Public NotInheritable Class VALIDATIONCOUNTRIES_DATAITEM

			''' <summary>
			''' As with the ZIP row, MyBase.New() calls Object's constructor, leaving COUNTRYID and
			''' BROWSABLE as Nothing.
			''' </summary>
			Public Sub New()
				MyBase.New()
			End Sub

			Private _COUNTRYID As System.Nullable(Of Guid)
			Public Property COUNTRYID As System.Nullable(Of Guid)
				Get
					Return _COUNTRYID
				End Get
				Set(value As System.Nullable(Of Guid))
					_COUNTRYID = value
				End Set
			End Property

			''' <summary>
			''' BROWSABLE is Nullable, so a row whose flag was never loaded can be told apart from
			''' one loaded with False.
			''' </summary>
			Private _BROWSABLE As System.Nullable(Of Boolean)
			Public Property BROWSABLE As System.Nullable(Of Boolean)
				Get
					Return _BROWSABLE
				End Get
				Set(value As System.Nullable(Of Boolean))
					_BROWSABLE = value
				End Set
			End Property


			''' <summary>
			''' BROWSABLE is read into a plain Boolean, so a found flag is always True or False. A
			''' missing key leaves the property unchanged.
			''' </summary>
			Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				Dim objValue As Object = Nothing
				Dim dffldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
				Dim tmpBoolean As Boolean
				Dim tmpGuid As Guid = Nothing
				' A found COUNTRYID is wrapped from a plain Guid, so it always has a value after a
				' successful lookup.
				If (dfi.TryGetValueForPropertyAssignment("COUNTRYID", tmpGuid)) Then
					Me.COUNTRYID = tmpGuid
				End If
				tmpBoolean = Nothing
				If (dfi.TryGetValueForPropertyAssignment("BROWSABLE", tmpBoolean)) Then
					Me.BROWSABLE = tmpBoolean
				End If
			End Sub


			''' <summary>
			''' This matches the ZIP row's builder: COUNTRYID and BROWSABLE are each added only when
			''' not Nothing, and a BROWSABLE of False is still written.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				Dim objValue As Object = Nothing
				objValue = Me.COUNTRYID
				dfi.SetValueIfNotNull("COUNTRYID", objValue)
				objValue = Me.BROWSABLE
				dfi.SetValueIfNotNull("BROWSABLE", objValue)
				Return dfi
			End Function

		End Class

	End Class

End Namespace
