' Holds the field values of one add form, bound to the spec id of
' ConstituentAddressUpdateBatchRowAddForm, and converts them to and from a DataFormItem. Values
' come in through the constructors, which route a DataFormItem into SetValues or hand an XML
' string to the base class. Values go out through ToDataFormItem, which builds a new item in
' BuildDataFormItemForSave. SetValues only overwrites a property when the item yields a value for
' that field, so fields the item lacks keep their initializer defaults or earlier values.
' STARTDATE and ENDDATE travel as storage strings and are parsed back from strings, unlike the
' other fields, which pass as typed values.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.FieldTypes


Namespace AddForms.ConstituentAddressUpdateBatchRow


	''' <summary>
	''' Contains the values for the "Add" instance of the form with Id = {4f8a37ae-5cb3-453e-8b1e-d331974b1b73}.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentAddressUpdateBatchRowAddFormData
		Inherits AddFormData

		''' <summary>
		''' The nullable Guid fields have no initializer, so they start as Nothing; the save step
		''' then passes Nothing for them until a value is assigned or loaded.
		''' </summary>
		Private _ADDRESSID As System.Nullable(Of Guid)
		Private _ADDRESSTYPECODEID As System.Nullable(Of Guid)
		Private _COUNTRYID As System.Nullable(Of Guid)
		''' <summary>
		''' String fields also start as Nothing, and SetValues can set them back to Nothing only if
		''' the item's lookup succeeds with a Nothing value.
		''' </summary>
		Private _ADDRESSBLOCK As String
		Private _CITY As String
		Private _STATEID As System.Nullable(Of Guid)
		Private _POSTCODE As String
		''' <summary>
		''' The Boolean flags start as False, not Nothing, so a form that never loads them still
		''' carries a boxed False into BuildDataFormItemForSave instead of a null.
		''' </summary>
		Private _ISPRIMARY As System.Nullable(Of Boolean) = False
		Private _DONOTMAIL As System.Nullable(Of Boolean) = False
		Private _UPDATEMATCHINGSPOUSEADDRESSES As System.Nullable(Of Boolean) = False
		Private _SEQUENCE As System.Nullable(Of Integer)
		Private _CART As String
		Private _DPC As String
		Private _LOT As String
		Private _COUNTYCODEID As System.Nullable(Of Guid)
		Private _OMITFROMVALIDATION As System.Nullable(Of Boolean) = False
		Private _CONGRESSIONALDISTRICTCODEID As System.Nullable(Of Guid)
		Private _STATEHOUSEDISTRICTCODEID As System.Nullable(Of Guid)
		Private _STATESENATEDISTRICTCODEID As System.Nullable(Of Guid)
		Private _LOCALPRECINCTCODEID As System.Nullable(Of Guid)
		Private _INFOSOURCECODEID As System.Nullable(Of Guid)
		Private _REGIONCODEID As System.Nullable(Of Guid)
		''' <summary>
		''' The only DateTime field; SetValues loads it through its own nullable scratch variable
		''' rather than a shared non-nullable one.
		''' </summary>
		Private _LASTVALIDATIONATTEMPTDATE As System.Nullable(Of DateTime)
		Private _VALIDATIONMESSAGE As String
		''' <summary>
		''' Starts at 0 rather than Nothing, so a fresh instance carries a value for this field on
		''' save.
		''' </summary>
		Private _CERTIFICATIONDATA As System.Nullable(Of Integer) = 0
		''' <summary>
		''' Both MonthDay fields are built from the string "0000" through MonthDay's own string
		''' conversion, so they start with a value rather than Nothing.
		''' </summary>
		Private _STARTDATE As MonthDay = CType("0000", MonthDay)
		Private _ENDDATE As MonthDay = CType("0000", MonthDay)
		Private _DONOTMAILREASONCODEID As System.Nullable(Of Guid)
		Private _UPDATEMATCHINGHOUSEHOLDADDRESSES As System.Nullable(Of Boolean) = False
		Private _HASMATCHINGADDRESSES As System.Nullable(Of Boolean) = False


		''' <summary>
		''' Creates a new instance of the Add form data
		''' </summary>
		Public Sub New()
		End Sub

		''' <summary>
		''' Creates a new instance of the Add form data using values from the specified reply.
		''' </summary>
		Friend Sub New(reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
			' A missing reply or a reply without a DataFormItem leaves every field at its
			' initializer default instead of throwing.
			If reply Is Nothing OrElse reply.DataFormItem Is Nothing Then Exit Sub
			SetValues(reply.DataFormItem)
		End Sub

		''' <summary>
		''' Creates a new instance of the form data from a DataFormItem. Property values will be 
		''' populated with values from properties of the given dataFormItem with matching name.
		''' </summary>
		''' <param name="dfi">A DataFormItem containing the form's information.</param>
		Public Sub New(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			' SetValues returns at once on Nothing, so passing Nothing here yields an instance
			' holding only the defaults.
			Me.SetValues(dfi)
		End Sub

		''' <summary>
		''' Creates a new instance of the form data from the string xml representation of a 
		''' DataFormItem. Property values will be populated with values from properties 
		''' of the given dataFormItemXml with matching name.
		''' </summary>
		''' <param name="dataFormItemXml">A string containing form information in XML format</param>
		Public Sub New(dataFormItemXml As String)
			' The XML string is handed to the base class rather than to SetValues directly; this
			' class's SetValues is reached only through the SetValuesFromDataFormItem override.
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		''' <summary>
		''' Plain accessor with no validation; any Guid, including Guid.Empty, or Nothing is stored
		''' as given.
		''' </summary>
		Public Property ADDRESSID As System.Nullable(Of Guid)
			Get
				Return Me._ADDRESSID
			End Get
			Set
				Me._ADDRESSID = Value
			End Set
		End Property
		Public Property ADDRESSTYPECODEID As System.Nullable(Of Guid)
			Get
				Return Me._ADDRESSTYPECODEID
			End Get
			Set
				Me._ADDRESSTYPECODEID = Value
			End Set
		End Property
		Public Property COUNTRYID As System.Nullable(Of Guid)
			Get
				Return Me._COUNTRYID
			End Get
			Set
				Me._COUNTRYID = Value
			End Set
		End Property
		Public Property ADDRESSBLOCK As String
			Get
				Return Me._ADDRESSBLOCK
			End Get
			Set
				Me._ADDRESSBLOCK = Value
			End Set
		End Property
		Public Property CITY As String
			Get
				Return Me._CITY
			End Get
			Set
				Me._CITY = Value
			End Set
		End Property
		Public Property STATEID As System.Nullable(Of Guid)
			Get
				Return Me._STATEID
			End Get
			Set
				Me._STATEID = Value
			End Set
		End Property
		Public Property POSTCODE As String
			Get
				Return Me._POSTCODE
			End Get
			Set
				Me._POSTCODE = Value
			End Set
		End Property
		Public Property ISPRIMARY As System.Nullable(Of Boolean)
			Get
				Return Me._ISPRIMARY
			End Get
			Set
				Me._ISPRIMARY = Value
			End Set
		End Property
		Public Property DONOTMAIL As System.Nullable(Of Boolean)
			Get
				Return Me._DONOTMAIL
			End Get
			Set
				Me._DONOTMAIL = Value
			End Set
		End Property
		Public Property UPDATEMATCHINGSPOUSEADDRESSES As System.Nullable(Of Boolean)
			Get
				Return Me._UPDATEMATCHINGSPOUSEADDRESSES
			End Get
			Set
				Me._UPDATEMATCHINGSPOUSEADDRESSES = Value
			End Set
		End Property
		''' <summary>
		''' No range check is made, so any Integer or Nothing is accepted and later written to the
		''' item unchanged.
		''' </summary>
		Public Property SEQUENCE As System.Nullable(Of Integer)
			Get
				Return Me._SEQUENCE
			End Get
			Set
				Me._SEQUENCE = Value
			End Set
		End Property
		Public Property CART As String
			Get
				Return Me._CART
			End Get
			Set
				Me._CART = Value
			End Set
		End Property
		Public Property DPC As String
			Get
				Return Me._DPC
			End Get
			Set
				Me._DPC = Value
			End Set
		End Property
		Public Property LOT As String
			Get
				Return Me._LOT
			End Get
			Set
				Me._LOT = Value
			End Set
		End Property
		Public Property COUNTYCODEID As System.Nullable(Of Guid)
			Get
				Return Me._COUNTYCODEID
			End Get
			Set
				Me._COUNTYCODEID = Value
			End Set
		End Property
		Public Property OMITFROMVALIDATION As System.Nullable(Of Boolean)
			Get
				Return Me._OMITFROMVALIDATION
			End Get
			Set
				Me._OMITFROMVALIDATION = Value
			End Set
		End Property
		Public Property CONGRESSIONALDISTRICTCODEID As System.Nullable(Of Guid)
			Get
				Return Me._CONGRESSIONALDISTRICTCODEID
			End Get
			Set
				Me._CONGRESSIONALDISTRICTCODEID = Value
			End Set
		End Property
		Public Property STATEHOUSEDISTRICTCODEID As System.Nullable(Of Guid)
			Get
				Return Me._STATEHOUSEDISTRICTCODEID
			End Get
			Set
				Me._STATEHOUSEDISTRICTCODEID = Value
			End Set
		End Property
		Public Property STATESENATEDISTRICTCODEID As System.Nullable(Of Guid)
			Get
				Return Me._STATESENATEDISTRICTCODEID
			End Get
			Set
				Me._STATESENATEDISTRICTCODEID = Value
			End Set
		End Property
		Public Property LOCALPRECINCTCODEID As System.Nullable(Of Guid)
			Get
				Return Me._LOCALPRECINCTCODEID
			End Get
			Set
				Me._LOCALPRECINCTCODEID = Value
			End Set
		End Property
		Public Property INFOSOURCECODEID As System.Nullable(Of Guid)
			Get
				Return Me._INFOSOURCECODEID
			End Get
			Set
				Me._INFOSOURCECODEID = Value
			End Set
		End Property
		Public Property REGIONCODEID As System.Nullable(Of Guid)
			Get
				Return Me._REGIONCODEID
			End Get
			Set
				Me._REGIONCODEID = Value
			End Set
		End Property
		Public Property LASTVALIDATIONATTEMPTDATE As System.Nullable(Of DateTime)
			Get
				Return Me._LASTVALIDATIONATTEMPTDATE
			End Get
			Set
				Me._LASTVALIDATIONATTEMPTDATE = Value
			End Set
		End Property
		Public Property VALIDATIONMESSAGE As String
			Get
				Return Me._VALIDATIONMESSAGE
			End Get
			Set
				Me._VALIDATIONMESSAGE = Value
			End Set
		End Property
		Public Property CERTIFICATIONDATA As System.Nullable(Of Integer)
			Get
				Return Me._CERTIFICATIONDATA
			End Get
			Set
				Me._CERTIFICATIONDATA = Value
			End Set
		End Property
		''' <summary>
		''' The setter does no check against ENDDATE, so a start later than the end is stored as
		''' given.
		''' </summary>
		Public Property STARTDATE As MonthDay
			Get
				Return Me._STARTDATE
			End Get
			Set
				Me._STARTDATE = Value
			End Set
		End Property
		Public Property ENDDATE As MonthDay
			Get
				Return Me._ENDDATE
			End Get
			Set
				Me._ENDDATE = Value
			End Set
		End Property
		Public Property DONOTMAILREASONCODEID As System.Nullable(Of Guid)
			Get
				Return Me._DONOTMAILREASONCODEID
			End Get
			Set
				Me._DONOTMAILREASONCODEID = Value
			End Set
		End Property
		Public Property UPDATEMATCHINGHOUSEHOLDADDRESSES As System.Nullable(Of Boolean)
			Get
				Return Me._UPDATEMATCHINGHOUSEHOLDADDRESSES
			End Get
			Set
				Me._UPDATEMATCHINGHOUSEHOLDADDRESSES = Value
			End Set
		End Property
		Public Property HASMATCHINGADDRESSES As System.Nullable(Of Boolean)
			Get
				Return Me._HASMATCHINGADDRESSES
			End Get
			Set
				Me._HASMATCHINGADDRESSES = Value
			End Set
		End Property

		''' <summary>
		''' Ties this data to the form's spec id through the loader class, so both classes always
		''' report the same form id.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
			Get
				Return ConstituentAddressUpdateBatchRowAddForm.SpecId
			End Get
		End Property

		''' <summary>
		''' Each call builds a new item from the current property values, so later property changes
		''' do not reach an item that was already returned.
		''' </summary>
		Public Overrides Function ToDataFormItem() As DataFormItem
			Return Me.BuildDataFormItemForSave
		End Function

		''' <summary>
		''' Each line resets its typed scratch variable before the lookup, so a failed lookup cannot
		''' carry the previous field's value into the next field. The property is assigned only when
		''' the lookup returns True.
		''' </summary>
		Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			If dfi Is Nothing Then Exit Sub

			Dim tValue As Object = Nothing
			Dim dffv As DataFormFieldValue = Nothing
			Dim dfItemFieldValue As String = Nothing
			Dim dfItemFieldValueAsGuid As Guid = Guid.Empty
			Dim dfItemFieldValueAsBoolean As Boolean
			Dim dfItemFieldValueAsDateTime As Nullable(Of DateTime)
			Dim dfItemFieldValueAsMonthDay As MonthDay

			' On success the Guid is widened into Nullable(Of Guid), so a found field is stored as
			' a non-null value. For example, a stored Guid.Empty becomes a Nullable holding
			' Guid.Empty, not Nothing.
			dfItemFieldValueAsGuid = Guid.Empty : If dfi.TryGetValueForPropertyAssignment("ADDRESSID", dfItemFieldValueAsGuid) = True Then Me.ADDRESSID = dfItemFieldValueAsGuid
			dfItemFieldValueAsGuid = Guid.Empty : If dfi.TryGetValueForPropertyAssignment("ADDRESSTYPECODEID", dfItemFieldValueAsGuid) = True Then Me.ADDRESSTYPECODEID = dfItemFieldValueAsGuid
			dfItemFieldValueAsGuid = Guid.Empty : If dfi.TryGetValueForPropertyAssignment("COUNTRYID", dfItemFieldValueAsGuid) = True Then Me.COUNTRYID = dfItemFieldValueAsGuid
			' String fields use the same pattern with Nothing as the reset value; a found field
			' overwrites even a previously loaded string.
			dfItemFieldValue = Nothing : If dfi.TryGetValueForPropertyAssignment("ADDRESSBLOCK", dfItemFieldValue) = True Then Me.ADDRESSBLOCK = dfItemFieldValue
			dfItemFieldValue = Nothing : If dfi.TryGetValueForPropertyAssignment("CITY", dfItemFieldValue) = True Then Me.CITY = dfItemFieldValue
			dfItemFieldValueAsGuid = Guid.Empty : If dfi.TryGetValueForPropertyAssignment("STATEID", dfItemFieldValueAsGuid) = True Then Me.STATEID = dfItemFieldValueAsGuid
			dfItemFieldValue = Nothing : If dfi.TryGetValueForPropertyAssignment("POSTCODE", dfItemFieldValue) = True Then Me.POSTCODE = dfItemFieldValue
			' Boolean fields reset the scratch to False; a found value replaces the False default
			' set by the field initializer.
			dfItemFieldValueAsBoolean = False : If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", dfItemFieldValueAsBoolean) = True Then Me.ISPRIMARY = dfItemFieldValueAsBoolean
			dfItemFieldValueAsBoolean = False : If dfi.TryGetValueForPropertyAssignment("DONOTMAIL", dfItemFieldValueAsBoolean) = True Then Me.DONOTMAIL = dfItemFieldValueAsBoolean
			dfItemFieldValueAsBoolean = False : If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGSPOUSEADDRESSES", dfItemFieldValueAsBoolean) = True Then Me.UPDATEMATCHINGSPOUSEADDRESSES = dfItemFieldValueAsBoolean
			' SEQUENCE bypasses the typed lookup. A missing field, a Nothing entry, or a DBNull
			' value leaves the property unchanged. A String is parsed with
			' DataListStringValueToInt, and any other value is cast with DirectCast, which only
			' succeeds for a boxed Integer; a boxed Long, for example, raises
			' InvalidCastException.
			tValue = Nothing : dffv = Nothing : If dfi.TryGetValue("SEQUENCE", dffv) = True Then If dffv IsNot Nothing Then tValue = dffv.Value : If tValue IsNot Nothing AndAlso tValue IsNot DBNull.Value Then If TypeOf (tValue) Is String Then Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CStr(tValue)) Else Me.SEQUENCE = DirectCast(tValue, Nullable(Of Integer))
			dfItemFieldValue = Nothing : If dfi.TryGetValueForPropertyAssignment("CART", dfItemFieldValue) = True Then Me.CART = dfItemFieldValue
			dfItemFieldValue = Nothing : If dfi.TryGetValueForPropertyAssignment("DPC", dfItemFieldValue) = True Then Me.DPC = dfItemFieldValue
			dfItemFieldValue = Nothing : If dfi.TryGetValueForPropertyAssignment("LOT", dfItemFieldValue) = True Then Me.LOT = dfItemFieldValue
			dfItemFieldValueAsGuid = Guid.Empty : If dfi.TryGetValueForPropertyAssignment("COUNTYCODEID", dfItemFieldValueAsGuid) = True Then Me.COUNTYCODEID = dfItemFieldValueAsGuid
			dfItemFieldValueAsBoolean = False : If dfi.TryGetValueForPropertyAssignment("OMITFROMVALIDATION", dfItemFieldValueAsBoolean) = True Then Me.OMITFROMVALIDATION = dfItemFieldValueAsBoolean
			dfItemFieldValueAsGuid = Guid.Empty : If dfi.TryGetValueForPropertyAssignment("CONGRESSIONALDISTRICTCODEID", dfItemFieldValueAsGuid) = True Then Me.CONGRESSIONALDISTRICTCODEID = dfItemFieldValueAsGuid
			dfItemFieldValueAsGuid = Guid.Empty : If dfi.TryGetValueForPropertyAssignment("STATEHOUSEDISTRICTCODEID", dfItemFieldValueAsGuid) = True Then Me.STATEHOUSEDISTRICTCODEID = dfItemFieldValueAsGuid
			dfItemFieldValueAsGuid = Guid.Empty : If dfi.TryGetValueForPropertyAssignment("STATESENATEDISTRICTCODEID", dfItemFieldValueAsGuid) = True Then Me.STATESENATEDISTRICTCODEID = dfItemFieldValueAsGuid
			dfItemFieldValueAsGuid = Guid.Empty : If dfi.TryGetValueForPropertyAssignment("LOCALPRECINCTCODEID", dfItemFieldValueAsGuid) = True Then Me.LOCALPRECINCTCODEID = dfItemFieldValueAsGuid
			dfItemFieldValueAsGuid = Guid.Empty : If dfi.TryGetValueForPropertyAssignment("INFOSOURCECODEID", dfItemFieldValueAsGuid) = True Then Me.INFOSOURCECODEID = dfItemFieldValueAsGuid
			dfItemFieldValueAsGuid = Guid.Empty : If dfi.TryGetValueForPropertyAssignment("REGIONCODEID", dfItemFieldValueAsGuid) = True Then Me.REGIONCODEID = dfItemFieldValueAsGuid
			' The DateTime scratch is used only here and starts as Nothing, so no reset precedes
			' the lookup.
			If dfi.TryGetValueForPropertyAssignment("LASTVALIDATIONATTEMPTDATE", dfItemFieldValueAsDateTime) = True Then Me.LASTVALIDATIONATTEMPTDATE = dfItemFieldValueAsDateTime
			dfItemFieldValue = Nothing : If dfi.TryGetValueForPropertyAssignment("VALIDATIONMESSAGE", dfItemFieldValue) = True Then Me.VALIDATIONMESSAGE = dfItemFieldValue
			' Same raw-value path as SEQUENCE: a String goes through DataListStringValueToInt, and
			' anything else must be a boxed Integer for DirectCast to succeed.
			tValue = Nothing : dffv = Nothing : If dfi.TryGetValue("CERTIFICATIONDATA", dffv) = True Then If dffv IsNot Nothing Then tValue = dffv.Value : If tValue IsNot Nothing AndAlso tValue IsNot DBNull.Value Then If TypeOf (tValue) Is String Then Me.CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CStr(tValue)) Else Me.CERTIFICATIONDATA = DirectCast(tValue, Nullable(Of Integer))
			' A String is parsed with DataListStringValueToMonthDay into the shared scratch and
			' then assigned. Any other non-null value must already be a MonthDay. This matches
			' BuildDataFormItemForSave, which writes STARTDATE as a storage string.
			tValue = Nothing : dffv = Nothing : If dfi.TryGetValue("STARTDATE", dffv) = True Then If dffv IsNot Nothing Then tValue = dffv.Value : If tValue IsNot Nothing AndAlso tValue IsNot DBNull.Value Then If TypeOf (tValue) Is String Then dfItemFieldValueAsMonthDay = DataListUtility.DataListStringValueToMonthDay(CStr(tValue)) : Me.STARTDATE = dfItemFieldValueAsMonthDay Else Me.STARTDATE = DirectCast(tValue, MonthDay)
			' Reuses the MonthDay scratch from STARTDATE without a reset; this is harmless because
			' the string branch always assigns the scratch before reading it.
			tValue = Nothing : dffv = Nothing : If dfi.TryGetValue("ENDDATE", dffv) = True Then If dffv IsNot Nothing Then tValue = dffv.Value : If tValue IsNot Nothing AndAlso tValue IsNot DBNull.Value Then If TypeOf (tValue) Is String Then dfItemFieldValueAsMonthDay = DataListUtility.DataListStringValueToMonthDay(CStr(tValue)) : Me.ENDDATE = dfItemFieldValueAsMonthDay Else Me.ENDDATE = DirectCast(tValue, MonthDay)
			dfItemFieldValueAsGuid = Guid.Empty : If dfi.TryGetValueForPropertyAssignment("DONOTMAILREASONCODEID", dfItemFieldValueAsGuid) = True Then Me.DONOTMAILREASONCODEID = dfItemFieldValueAsGuid
			dfItemFieldValueAsBoolean = False : If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGHOUSEHOLDADDRESSES", dfItemFieldValueAsBoolean) = True Then Me.UPDATEMATCHINGHOUSEHOLDADDRESSES = dfItemFieldValueAsBoolean
			dfItemFieldValueAsBoolean = False : If dfi.TryGetValueForPropertyAssignment("HASMATCHINGADDRESSES", dfItemFieldValueAsBoolean) = True Then Me.HASMATCHINGADDRESSES = dfItemFieldValueAsBoolean
		End Sub

		''' <summary>
		''' Every property is assigned to an Object before being handed to SetValueIfNotNull. Boxing
		''' a Nullable that has no value yields Nothing, so unset Guid, Boolean, Integer and
		''' DateTime fields arrive as Nothing rather than as default values.
		''' </summary>
		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim item As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim v As Object = Nothing

			' For example, an ADDRESSID of Nothing passes Nothing, while a set ADDRESSID passes a
			' boxed Guid.
			v = Me.ADDRESSID
			item.SetValueIfNotNull("ADDRESSID", v)
			v = Me.ADDRESSTYPECODEID
			item.SetValueIfNotNull("ADDRESSTYPECODEID", v)
			v = Me.COUNTRYID
			item.SetValueIfNotNull("COUNTRYID", v)
			v = Me.ADDRESSBLOCK
			item.SetValueIfNotNull("ADDRESSBLOCK", v)
			v = Me.CITY
			item.SetValueIfNotNull("CITY", v)
			v = Me.STATEID
			item.SetValueIfNotNull("STATEID", v)
			v = Me.POSTCODE
			item.SetValueIfNotNull("POSTCODE", v)
			' ISPRIMARY defaults to False, so unless it is set to Nothing it always arrives as a
			' boxed Boolean, never Nothing.
			v = Me.ISPRIMARY
			item.SetValueIfNotNull("ISPRIMARY", v)
			v = Me.DONOTMAIL
			item.SetValueIfNotNull("DONOTMAIL", v)
			v = Me.UPDATEMATCHINGSPOUSEADDRESSES
			item.SetValueIfNotNull("UPDATEMATCHINGSPOUSEADDRESSES", v)
			v = Me.SEQUENCE
			item.SetValueIfNotNull("SEQUENCE", v)
			v = Me.CART
			item.SetValueIfNotNull("CART", v)
			v = Me.DPC
			item.SetValueIfNotNull("DPC", v)
			v = Me.LOT
			item.SetValueIfNotNull("LOT", v)
			v = Me.COUNTYCODEID
			item.SetValueIfNotNull("COUNTYCODEID", v)
			v = Me.OMITFROMVALIDATION
			item.SetValueIfNotNull("OMITFROMVALIDATION", v)
			v = Me.CONGRESSIONALDISTRICTCODEID
			item.SetValueIfNotNull("CONGRESSIONALDISTRICTCODEID", v)
			v = Me.STATEHOUSEDISTRICTCODEID
			item.SetValueIfNotNull("STATEHOUSEDISTRICTCODEID", v)
			v = Me.STATESENATEDISTRICTCODEID
			item.SetValueIfNotNull("STATESENATEDISTRICTCODEID", v)
			v = Me.LOCALPRECINCTCODEID
			item.SetValueIfNotNull("LOCALPRECINCTCODEID", v)
			v = Me.INFOSOURCECODEID
			item.SetValueIfNotNull("INFOSOURCECODEID", v)
			v = Me.REGIONCODEID
			item.SetValueIfNotNull("REGIONCODEID", v)
			v = Me.LASTVALIDATIONATTEMPTDATE
			item.SetValueIfNotNull("LASTVALIDATIONATTEMPTDATE", v)
			v = Me.VALIDATIONMESSAGE
			item.SetValueIfNotNull("VALIDATIONMESSAGE", v)
			' CERTIFICATIONDATA defaults to 0, so a fresh instance passes a boxed 0 here.
			v = Me.CERTIFICATIONDATA
			item.SetValueIfNotNull("CERTIFICATIONDATA", v)
			' MonthDay values are converted with ToStorageString before storage, so the item holds
			' a string that SetValues can parse back through DataListStringValueToMonthDay.
			v = Me.STARTDATE.ToStorageString()
			item.SetValueIfNotNull("STARTDATE", v)
			v = Me.ENDDATE.ToStorageString()
			item.SetValueIfNotNull("ENDDATE", v)
			v = Me.DONOTMAILREASONCODEID
			item.SetValueIfNotNull("DONOTMAILREASONCODEID", v)
			v = Me.UPDATEMATCHINGHOUSEHOLDADDRESSES
			item.SetValueIfNotNull("UPDATEMATCHINGHOUSEHOLDADDRESSES", v)
			v = Me.HASMATCHINGADDRESSES
			item.SetValueIfNotNull("HASMATCHINGADDRESSES", v)

			' Properties are written in declaration order, each under a key that matches its
			' property name exactly, as SetValues expects when reading them back.
			Return item
		End Function

		''' <summary>
		''' Unlike the DataFormItem constructor, this runs on an existing instance. Fields absent
		''' from the item therefore keep their current values, not the defaults, so the effect is a
		''' merge rather than a reset.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub

	End Class

End Namespace
