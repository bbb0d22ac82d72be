' Holds the values of an add form for a KPI instance and converts them to and from the
' DataFormItem field bag used to load and save that form. Values come in through SetValues, which
' the constructors and SetValuesFromDataFormItem all reach. It copies a field only when the item
' carries it, so the initial defaults survive when a field is missing. Nested rows become
' MILESTONES_DATAITEM and SITESSELECTED_DATAITEM objects through their own SetValues. Saving runs
' the other way: ToDataFormItem calls BuildDataFormItemForSave, which writes a subset of the
' fields and turns each nested row back into a child DataFormItem. A compile constant picks which
' of two namespaces is imported.
#If Not NoDorveTec Then
Imports Eltelix.DorveTec
#Else
Imports Eltelix.DorveTec.Server
#End If
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.KPIInstance
	''' <summary>
	''' Presentation object for the KPI instance add form; the five enum-typed or numeric fields
	''' with initializers start at High_Values_Are_Good, Archive_All_Values, 10, Money and Dynamic
	''' until a loaded item overrides them.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class KpiInstanceAddFormData
		Inherits AddFormData

		''' <summary>
		''' Leaves every field at its initializer or type default, so the decimal targets start at 0
		''' and the arrays start as Nothing.
		''' </summary>
		Public Sub New()

		End Sub

		''' <summary>
		''' Only reply is read; when the reply or its DataFormItem is Nothing the object keeps the
		''' same defaults as the parameterless constructor.
		''' </summary>
		Friend Sub New(reply As DataFormLoadReply, request As DataFormLoadRequest)
			If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
				Me.SetValues(reply.DataFormItem)
			End If
		End Sub

		''' <summary>
		''' Copies from an already parsed item; a Nothing item returns early in SetValues and leaves
		''' the defaults.
		''' </summary>
		Public Sub New(dfi As DataFormItem)

			Me.SetValues(dfi)

		End Sub

		''' <summary>
		''' Hands the XML text to the string overload of SetValuesFromDataFormItem inherited from
		''' AddFormData; the override below only takes a DataFormItem.
		''' </summary>
		Public Sub New(dataFormItemXml As String)

			Me.SetValuesFromDataFormItem(dataFormItemXml)

		End Sub

		Private _TYPE As String
		Public Property [TYPE] As String
			Get
				Return _TYPE
			End Get
			Set(Value As String)
				_TYPE = Value
			End Set
		End Property

		Private _NAME As String
		Public Property [NAME] As String
			Get
				Return _NAME
			End Get
			Set(Value As String)
				_NAME = Value
			End Set
		End Property

		Private _DESCRIPTION As String
		Public Property [DESCRIPTION] As String
			Get
				Return _DESCRIPTION
			End Get
			Set(Value As String)
				_DESCRIPTION = Value
			End Set
		End Property

		Private _PARAMETERDATAFORMITEM As String
		Public Property [PARAMETERDATAFORMITEM] As String
			Get
				Return _PARAMETERDATAFORMITEM
			End Get
			Set(Value As String)
				_PARAMETERDATAFORMITEM = Value
			End Set
		End Property

		''' <summary>
		''' Non-nullable, so an absent or null goal reads as 0 rather than "not set", and it is
		''' always written on save.
		''' </summary>
		Private _RAWGOALVALUE As System.Decimal
		Public Property [RAWGOALVALUE] As System.Decimal
			Get
				Return _RAWGOALVALUE
			End Get
			Set(Value As System.Decimal)
				_RAWGOALVALUE = Value
			End Set
		End Property

		''' <summary>
		''' Stored on the wire as a Byte code and cast to this enum on load, e.g. code 1 becomes
		''' Low_Values_Are_Good.
		''' </summary>
		Private _GOALAIMTYPECODE As GOALAIMTYPECODEVALUES = GOALAIMTYPECODEVALUES.High_Values_Are_Good
		Public Property [GOALAIMTYPECODE] As GOALAIMTYPECODEVALUES
			Get
				Return _GOALAIMTYPECODE
			End Get
			Set(Value As GOALAIMTYPECODEVALUES)
				_GOALAIMTYPECODE = Value
			End Set
		End Property

		Private _RAWGOODTARGET As System.Decimal
		Public Property [RAWGOODTARGET] As System.Decimal
			Get
				Return _RAWGOODTARGET
			End Get
			Set(Value As System.Decimal)
				_RAWGOODTARGET = Value
			End Set
		End Property

		Private _RAWSATISFACTORYTARGET As System.Decimal
		Public Property [RAWSATISFACTORYTARGET] As System.Decimal
			Get
				Return _RAWSATISFACTORYTARGET
			End Get
			Set(Value As System.Decimal)
				_RAWSATISFACTORYTARGET = Value
			End Set
		End Property

		''' <summary>
		''' Public field rather than property; stays Nothing until a load finds MILESTONES items,
		''' and Nothing is skipped on save.
		''' </summary>
		Public MILESTONES As MILESTONES_DATAITEM()

		Private _HISTORYTYPECODE As HISTORYTYPECODEVALUES = HISTORYTYPECODEVALUES.Archive_All_Values
		Public Property [HISTORYTYPECODE] As HISTORYTYPECODEVALUES
			Get
				Return _HISTORYTYPECODE
			End Get
			Set(Value As HISTORYTYPECODEVALUES)
				_HISTORYTYPECODE = Value
			End Set
		End Property

		''' <summary>
		''' Starts at 10 so that a form loaded without this field still saves a count.
		''' </summary>
		Private _NUMBEROFITEMSTOSTORE As System.Nullable(Of System.Int32) = 10
		Public Property [NUMBEROFITEMSTOSTORE] As System.Nullable(Of System.Int32)
			Get
				Return _NUMBEROFITEMSTOSTORE
			End Get
			Set(Value As System.Nullable(Of System.Int32))
				_NUMBEROFITEMSTOSTORE = Value
			End Set
		End Property

		Private _ALLOWSITEFILTER As System.Nullable(Of System.Boolean)
		Public Property [ALLOWSITEFILTER] As System.Nullable(Of System.Boolean)
			Get
				Return _ALLOWSITEFILTER
			End Get
			Set(Value As System.Nullable(Of System.Boolean))
				_ALLOWSITEFILTER = Value
			End Set
		End Property

		Private _SITEFILTERENABLED As System.Nullable(Of System.Boolean)
		Public Property [SITEFILTERENABLED] As System.Nullable(Of System.Boolean)
			Get
				Return _SITEFILTERENABLED
			End Get
			Set(Value As System.Nullable(Of System.Boolean))
				_SITEFILTERENABLED = Value
			End Set
		End Property

		''' <summary>
		''' Same lifecycle as MILESTONES: Nothing until loaded, rebuilt as child items on save.
		''' </summary>
		Public SITESSELECTED As SITESSELECTED_DATAITEM()

		Private _FORMDEFINITION As String
		Public Property [FORMDEFINITION] As String
			Get
				Return _FORMDEFINITION
			End Get
			Set(Value As String)
				_FORMDEFINITION = Value
			End Set
		End Property

		Private _GOALTYPE As GOALTYPEVALUES = GOALTYPEVALUES.Money
		Public Property [GOALTYPE] As GOALTYPEVALUES
			Get
				Return _GOALTYPE
			End Get
			Set(Value As GOALTYPEVALUES)
				_GOALTYPE = Value
			End Set
		End Property

		Private _GOALRETRIEVALTYPE As GOALRETRIEVALTYPEVALUES = GOALRETRIEVALTYPEVALUES.Dynamic
		Public Property [GOALRETRIEVALTYPE] As GOALRETRIEVALTYPEVALUES
			Get
				Return _GOALRETRIEVALTYPE
			End Get
			Set(Value As GOALRETRIEVALTYPEVALUES)
				_GOALRETRIEVALTYPE = Value
			End Set
		End Property

		Private _CURRENCYFIELDID As String
		Public Property [CURRENCYFIELDID] As String
			Get
				Return _CURRENCYFIELDID
			End Get
			Set(Value As String)
				_CURRENCYFIELDID = Value
			End Set
		End Property

		Private _DECIMALPLACES As System.Nullable(Of System.Int32)
		Public Property [DECIMALPLACES] As System.Nullable(Of System.Int32)
			Get
				Return _DECIMALPLACES
			End Get
			Set(Value As System.Nullable(Of System.Int32))
				_DECIMALPLACES = Value
			End Set
		End Property

		Private _KPICATALOGID As System.Nullable(Of System.Guid)
		Public Property [KPICATALOGID] As System.Nullable(Of System.Guid)
			Get
				Return _KPICATALOGID
			End Get
			Set(Value As System.Nullable(Of System.Guid))
				_KPICATALOGID = Value
			End Set
		End Property

		Private _CONTEXTRECORDIDFIELD As String
		Public Property [CONTEXTRECORDIDFIELD] As String
			Get
				Return _CONTEXTRECORDIDFIELD
			End Get
			Set(Value As String)
				_CONTEXTRECORDIDFIELD = Value
			End Set
		End Property

		''' <summary>
		''' Ties this data object to the form spec id exposed by KpiInstanceAddForm, so the platform
		''' knows which form the values belong to.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
			Get
				Return KpiInstanceAddForm.SpecId
			End Get
		End Property

		Public Overrides Function ToDataFormItem() As DataFormItem

			Return BuildDataFormItemForSave()

		End Function

		''' <summary>
		''' Each field is copied only when the item yields a usable value, so calling this on a
		''' partly filled item updates just those fields and keeps earlier values for the rest.
		''' </summary>
		Friend Sub SetValues(dfi As DataFormItem)
			If dfi Is Nothing Then
				Exit Sub
			End If

			Dim retvalO As Object = Nothing
			Dim dff As DataFormFieldValue = Nothing

			Dim retValString As String = Nothing

			Dim retValTYPE As String = Nothing
			' TryGetValueForPropertyAssignment both finds and converts the value into the typed
			' local; the property is set only when it returns True.
			If dfi.TryGetValueForPropertyAssignment("TYPE", retValTYPE) Then
				Me.[TYPE] = retValTYPE
			End If
			Dim retValNAME As String = Nothing
			If dfi.TryGetValueForPropertyAssignment("NAME", retValNAME) Then
				Me.[NAME] = retValNAME
			End If
			Dim retValDESCRIPTION As String = Nothing
			If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", retValDESCRIPTION) Then
				Me.[DESCRIPTION] = retValDESCRIPTION
			End If
			Dim retValPARAMETERDATAFORMITEM As String = Nothing
			If dfi.TryGetValueForPropertyAssignment("PARAMETERDATAFORMITEM", retValPARAMETERDATAFORMITEM) Then
				Me.[PARAMETERDATAFORMITEM] = retValPARAMETERDATAFORMITEM
			End If
			retvalO = Nothing
			dff = Nothing
			' Decimal fields use the raw field value: a string goes through
			' DataListStringValueToDec, any other value through CDec, and Nothing or DBNull leaves
			' the current value untouched.
			If dfi.TryGetValue("RAWGOALVALUE", dff) Then
				If (dff IsNot Nothing) Then
					retvalO = dff.Value
					If (retvalO IsNot Nothing) AndAlso (retvalO IsNot DBNull.Value) Then
						If TypeOf retvalO Is String Then
							Me.RAWGOALVALUE = DataListUtility.DataListStringValueToDec(CStr(retvalO))
						Else
							Me.RAWGOALVALUE = CDec(retvalO)
						End If
					End If
				End If
			End If
			' The code arrives as a Byte and is cast to the enum; a byte outside 0 and 1 would
			' still be stored as an unnamed enum value.
			Dim retValGOALAIMTYPECODE As Byte = Nothing
			If dfi.TryGetValueForPropertyAssignment("GOALAIMTYPECODE", retValGOALAIMTYPECODE) Then
				Me.GOALAIMTYPECODE = CType(retValGOALAIMTYPECODE, KpiInstanceAddFormData.GOALAIMTYPECODEVALUES)
			End If
			retvalO = Nothing
			dff = Nothing
			If dfi.TryGetValue("RAWGOODTARGET", dff) Then
				If (dff IsNot Nothing) Then
					retvalO = dff.Value
					If (retvalO IsNot Nothing) AndAlso (retvalO IsNot DBNull.Value) Then
						If TypeOf retvalO Is String Then
							Me.RAWGOODTARGET = DataListUtility.DataListStringValueToDec(CStr(retvalO))
						Else
							Me.RAWGOODTARGET = CDec(retvalO)
						End If
					End If
				End If
			End If
			retvalO = Nothing
			dff = Nothing
			If dfi.TryGetValue("RAWSATISFACTORYTARGET", dff) Then
				If (dff IsNot Nothing) Then
					retvalO = dff.Value
					If (retvalO IsNot Nothing) AndAlso (retvalO IsNot DBNull.Value) Then
						If TypeOf retvalO Is String Then
							Me.RAWSATISFACTORYTARGET = DataListUtility.DataListStringValueToDec(CStr(retvalO))
						Else
							Me.RAWSATISFACTORYTARGET = CDec(retvalO)
						End If
					End If
				End If
			End If
			retvalO = Nothing
			dff = Nothing
			' The field value's Items are read late bound; each child DataFormItem becomes a
			' MILESTONES_DATAITEM through its own SetValues, in source order.
			If dfi.TryGetValue("MILESTONES", dff) Then
				If (dff IsNot Nothing) Then
					retvalO = dff.Value
					If (retvalO IsNot Nothing) AndAlso (retvalO IsNot DBNull.Value) Then
						retvalO = retvalO.Items
						' When Items is Nothing the existing MILESTONES array is kept; an empty
						' collection yields an empty array instead.
						If retvalO IsNot Nothing Then
							Dim list As List(Of MILESTONES_DATAITEM) = New List(Of MILESTONES_DATAITEM)()
							For Each dfiItem As DataFormItem In retvalO
								Dim listItem As MILESTONES_DATAITEM = New MILESTONES_DATAITEM()
								listItem.SetValues(dfiItem)
								list.Add(listItem)
							Next
							retvalO = list.ToArray()
							Me.MILESTONES = DirectCast(retvalO, MILESTONES_DATAITEM())
						End If
					End If
				End If
			End If
			retvalO = Nothing
			dff = Nothing
			' Either branch converts the raw value with CType to the history enum; a DBNull or
			' missing value keeps Archive_All_Values.
			If dfi.TryGetValue("HISTORYTYPECODE", dff) Then
				If (dff IsNot Nothing) Then
					retvalO = dff.Value
					If (retvalO IsNot Nothing) AndAlso (retvalO IsNot DBNull.Value) Then
						If TypeOf retvalO Is String Then
							Me.HISTORYTYPECODE = CType(retvalO, KpiInstanceAddFormData.HISTORYTYPECODEVALUES)
						Else
							Me.HISTORYTYPECODE = CType(retvalO, KpiInstanceAddFormData.HISTORYTYPECODEVALUES)
						End If
					End If
				End If
			End If
			retvalO = Nothing
			dff = Nothing
			' A string such as "25" goes through DataListStringValueToInt; other values are cast
			' to a nullable Int32, and a DBNull value keeps the default of 10.
			If dfi.TryGetValue("NUMBEROFITEMSTOSTORE", dff) Then
				If (dff IsNot Nothing) Then
					retvalO = dff.Value
					If (retvalO IsNot Nothing) AndAlso (retvalO IsNot DBNull.Value) Then
						If TypeOf retvalO Is String Then
							Me.NUMBEROFITEMSTOSTORE = DataListUtility.DataListStringValueToInt(CStr(retvalO))
						Else
							Me.NUMBEROFITEMSTOSTORE = CType(retvalO, System.Nullable(Of System.Int32))
						End If
					End If
				End If
			End If
			' The Boolean local converts into the nullable property only on success, so an absent
			' field leaves ALLOWSITEFILTER as Nothing rather than False.
			Dim retValALLOWSITEFILTER As Boolean = Nothing
			If dfi.TryGetValueForPropertyAssignment("ALLOWSITEFILTER", retValALLOWSITEFILTER) Then
				Me.ALLOWSITEFILTER = retValALLOWSITEFILTER
			End If
			Dim retValSITEFILTERENABLED As Boolean = Nothing
			If dfi.TryGetValueForPropertyAssignment("SITEFILTERENABLED", retValSITEFILTERENABLED) Then
				Me.SITEFILTERENABLED = retValSITEFILTERENABLED
			End If
			retvalO = Nothing
			dff = Nothing
			' Same list-building pattern as MILESTONES, producing SITESSELECTED_DATAITEM rows.
			If dfi.TryGetValue("SITESSELECTED", dff) Then
				If (dff IsNot Nothing) Then
					retvalO = dff.Value
					If (retvalO IsNot Nothing) AndAlso (retvalO IsNot DBNull.Value) Then
						retvalO = retvalO.Items
						If retvalO IsNot Nothing Then
							Dim list As List(Of SITESSELECTED_DATAITEM) = New List(Of SITESSELECTED_DATAITEM)()
							For Each dfiItem As DataFormItem In retvalO
								Dim listItem As SITESSELECTED_DATAITEM = New SITESSELECTED_DATAITEM()
								listItem.SetValues(dfiItem)
								list.Add(listItem)
							Next
							retvalO = list.ToArray()
							Me.SITESSELECTED = DirectCast(retvalO, SITESSELECTED_DATAITEM())
						End If
					End If
				End If
			End If
			Dim retValFORMDEFINITION As String = Nothing
			If dfi.TryGetValueForPropertyAssignment("FORMDEFINITION", retValFORMDEFINITION) Then
				Me.[FORMDEFINITION] = retValFORMDEFINITION
			End If
			' Byte code cast to GOALTYPEVALUES, e.g. 2 becomes Percent.
			Dim retValGOALTYPE As Byte = Nothing
			If dfi.TryGetValueForPropertyAssignment("GOALTYPE", retValGOALTYPE) Then
				Me.GOALTYPE = CType(retValGOALTYPE, KpiInstanceAddFormData.GOALTYPEVALUES)
			End If
			Dim retValGOALRETRIEVALTYPE As Byte = Nothing
			If dfi.TryGetValueForPropertyAssignment("GOALRETRIEVALTYPE", retValGOALRETRIEVALTYPE) Then
				Me.GOALRETRIEVALTYPE = CType(retValGOALRETRIEVALTYPE, KpiInstanceAddFormData.GOALRETRIEVALTYPEVALUES)
			End If
			Dim retValCURRENCYFIELDID As String = Nothing
			If dfi.TryGetValueForPropertyAssignment("CURRENCYFIELDID", retValCURRENCYFIELDID) Then
				Me.[CURRENCYFIELDID] = retValCURRENCYFIELDID
			End If
			retvalO = Nothing
			dff = Nothing
			' Same string-or-cast handling as NUMBEROFITEMSTOSTORE, but with no initial value, so
			' a missing field leaves DECIMALPLACES as Nothing.
			If dfi.TryGetValue("DECIMALPLACES", dff) Then
				If (dff IsNot Nothing) Then
					retvalO = dff.Value
					If (retvalO IsNot Nothing) AndAlso (retvalO IsNot DBNull.Value) Then
						If TypeOf retvalO Is String Then
							Me.DECIMALPLACES = DataListUtility.DataListStringValueToInt(CStr(retvalO))
						Else
							Me.DECIMALPLACES = CType(retvalO, System.Nullable(Of System.Int32))
						End If
					End If
				End If
			End If
			' The local starts as Guid.Empty, but the property changes only when the lookup
			' succeeds, so a missing field keeps KPICATALOGID as Nothing.
			Dim retValKPICATALOGID As System.Guid = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("KPICATALOGID", retValKPICATALOGID) Then
				Me.[KPICATALOGID] = retValKPICATALOGID
			End If
			Dim retValCONTEXTRECORDIDFIELD As String = Nothing
			If dfi.TryGetValueForPropertyAssignment("CONTEXTRECORDIDFIELD", retValCONTEXTRECORDIDFIELD) Then
				Me.[CONTEXTRECORDIDFIELD] = retValCONTEXTRECORDIDFIELD
			End If
		End Sub

		''' <summary>
		''' Writes exactly twelve fields: NAME, DESCRIPTION, PARAMETERDATAFORMITEM, the three raw
		''' decimals, GOALAIMTYPECODE, MILESTONES, HISTORYTYPECODE, NUMBEROFITEMSTOSTORE,
		''' SITEFILTERENABLED and SITESSELECTED. TYPE, ALLOWSITEFILTER, FORMDEFINITION, GOALTYPE,
		''' GOALRETRIEVALTYPE, CURRENCYFIELDID, DECIMALPLACES, KPICATALOGID and CONTEXTRECORDIDFIELD
		''' are read by SetValues but not written here.
		''' </summary>
		Private Function BuildDataFormItemForSave() As DataFormItem

			Dim ini As DataFormItem = New DataFormItem()

			Dim objValue As Object = Nothing

			objValue = Me.NAME
			ini.SetValueIfNotNull("NAME", objValue)

			objValue = Me.DESCRIPTION
			ini.SetValueIfNotNull("DESCRIPTION", objValue)

			objValue = Me.PARAMETERDATAFORMITEM
			ini.SetValueIfNotNull("PARAMETERDATAFORMITEM", objValue)

			' Boxing a Decimal never gives Nothing, so this field is always sent, as 0 when unset;
			' the enums below behave the same way.
			objValue = Me.RAWGOALVALUE
			ini.SetValueIfNotNull("RAWGOALVALUE", objValue)

			objValue = Me.GOALAIMTYPECODE
			ini.SetValueIfNotNull("GOALAIMTYPECODE", objValue)

			objValue = Me.RAWGOODTARGET
			ini.SetValueIfNotNull("RAWGOODTARGET", objValue)

			objValue = Me.RAWSATISFACTORYTARGET
			ini.SetValueIfNotNull("RAWSATISFACTORYTARGET", objValue)

			objValue = Me.MILESTONES
			' A non-null array is replaced by an array of child DataFormItems built by each row's
			' own BuildDataFormItemForSave; Nothing passes straight through to SetValueIfNotNull.
			If Not objValue Is Nothing AndAlso objValue IsNot DBNull.Value Then
				Dim dfiArray As List(Of DataFormItem) = New List(Of DataFormItem)()
				For Each listItem As MILESTONES_DATAITEM In objValue
					Dim newDfi As DataFormItem = listItem.BuildDataFormItemForSave()
					dfiArray.Add(newDfi)
				Next
				objValue = dfiArray.ToArray()
			End If
			ini.SetValueIfNotNull("MILESTONES", objValue)

			objValue = Me.HISTORYTYPECODE
			ini.SetValueIfNotNull("HISTORYTYPECODE", objValue)

			' A nullable with no value boxes to Nothing, so clearing this property removes the
			' field from the saved item.
			objValue = Me.NUMBEROFITEMSTOSTORE
			ini.SetValueIfNotNull("NUMBEROFITEMSTOSTORE", objValue)

			objValue = Me.SITEFILTERENABLED
			ini.SetValueIfNotNull("SITEFILTERENABLED", objValue)

			objValue = Me.SITESSELECTED
			If Not objValue Is Nothing AndAlso objValue IsNot DBNull.Value Then
				Dim dfiArray As List(Of DataFormItem) = New List(Of DataFormItem)()
				For Each listItem As SITESSELECTED_DATAITEM In objValue
					Dim newDfi As DataFormItem = listItem.BuildDataFormItemForSave()
					dfiArray.Add(newDfi)
				Next
				objValue = dfiArray.ToArray()
			End If
			ini.SetValueIfNotNull("SITESSELECTED", objValue)

			Return ini

		End Function

		''' <summary>
		''' Overrides the base entry point with a DataFormItem parameter so callers holding only an
		''' AddFormData reference can refill this object.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)

			Me.SetValues(dataFormItem)

		End Sub

		''' <summary>
		''' One dated milestone row of the MILESTONES list, with its own goal and target values.
		''' </summary>
		Public NotInheritable Class MILESTONES_DATAITEM
			Private _DATE As System.Nullable(Of System.DateTime)
			Public Property [DATE] As System.Nullable(Of System.DateTime)
				Get
					Return _DATE
				End Get
				Set(Value As System.Nullable(Of System.DateTime))
					_DATE = Value
				End Set
			End Property

			Private _RAWGOAL As System.Decimal
			Public Property [RAWGOAL] As System.Decimal
				Get
					Return _RAWGOAL
				End Get
				Set(Value As System.Decimal)
					_RAWGOAL = Value
				End Set
			End Property

			Private _RAWGOODTARGET As System.Decimal
			Public Property [RAWGOODTARGET] As System.Decimal
				Get
					Return _RAWGOODTARGET
				End Get
				Set(Value As System.Decimal)
					_RAWGOODTARGET = Value
				End Set
			End Property

			Private _RAWSATISFACTORYTARGET As System.Decimal
			Public Property [RAWSATISFACTORYTARGET] As System.Decimal
				Get
					Return _RAWSATISFACTORYTARGET
				End Get
				Set(Value As System.Decimal)
					_RAWSATISFACTORYTARGET = Value
				End Set
			End Property

			''' <summary>
			''' Unlike the outer SetValues there is no Nothing check on dfi, so callers must pass a
			''' real item; the outer loop passes each entry of the Items collection.
			''' </summary>
			Friend Sub SetValues(dfi As DataFormItem)
				Dim retvalO As Object = Nothing
				Dim dff As DataFormFieldValue = Nothing

				' DATE converts straight into a nullable DateTime, so an absent field leaves it
				' Nothing and it is then skipped on save.
				Dim retValDATE As System.Nullable(Of System.DateTime) = Nothing
				If dfi.TryGetValueForPropertyAssignment("DATE", retValDATE) Then
					Me.[DATE] = retValDATE
				End If
				retvalO = Nothing
				dff = Nothing
				If dfi.TryGetValue("RAWGOAL", dff) Then
					If (dff IsNot Nothing) Then
						retvalO = dff.Value
						If (retvalO IsNot Nothing) AndAlso (retvalO IsNot DBNull.Value) Then
							If TypeOf retvalO Is String Then
								Me.RAWGOAL = DataListUtility.DataListStringValueToDec(CStr(retvalO))
							Else
								Me.RAWGOAL = CDec(retvalO)
							End If
						End If
					End If
				End If
				retvalO = Nothing
				dff = Nothing
				If dfi.TryGetValue("RAWGOODTARGET", dff) Then
					If (dff IsNot Nothing) Then
						retvalO = dff.Value
						If (retvalO IsNot Nothing) AndAlso (retvalO IsNot DBNull.Value) Then
							If TypeOf retvalO Is String Then
								Me.RAWGOODTARGET = DataListUtility.DataListStringValueToDec(CStr(retvalO))
							Else
								Me.RAWGOODTARGET = CDec(retvalO)
							End If
						End If
					End If
				End If
				retvalO = Nothing
				dff = Nothing
				If dfi.TryGetValue("RAWSATISFACTORYTARGET", dff) Then
					If (dff IsNot Nothing) Then
						retvalO = dff.Value
						If (retvalO IsNot Nothing) AndAlso (retvalO IsNot DBNull.Value) Then
							If TypeOf retvalO Is String Then
								Me.RAWSATISFACTORYTARGET = DataListUtility.DataListStringValueToDec(CStr(retvalO))
							Else
								Me.RAWSATISFACTORYTARGET = CDec(retvalO)
							End If
						End If
					End If
				End If
			End Sub

			''' <summary>
			''' Always emits the three decimals and emits DATE only when it has a value.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As DataFormItem

				Dim ini As DataFormItem = New DataFormItem()

				Dim objValue As Object = Nothing

				objValue = Me.DATE
				ini.SetValueIfNotNull("DATE", objValue)

				objValue = Me.RAWGOAL
				ini.SetValueIfNotNull("RAWGOAL", objValue)

				objValue = Me.RAWGOODTARGET
				ini.SetValueIfNotNull("RAWGOODTARGET", objValue)

				objValue = Me.RAWSATISFACTORYTARGET
				ini.SetValueIfNotNull("RAWSATISFACTORYTARGET", objValue)

				Return ini

			End Function
		End Class

		''' <summary>
		''' One selected site row of the SITESSELECTED list, holding only its id.
		''' </summary>
		Public NotInheritable Class SITESSELECTED_DATAITEM
			Private _SITEID As System.Nullable(Of System.Guid)
			Public Property [SITEID] As System.Nullable(Of System.Guid)
				Get
					Return _SITEID
				End Get
				Set(Value As System.Nullable(Of System.Guid))
					_SITEID = Value
				End Set
			End Property

			Friend Sub SetValues(dfi As DataFormItem)
				Dim retvalO As Object = Nothing
				Dim dff As DataFormFieldValue = Nothing

				' Initializing a Guid local with Nothing gives Guid.Empty, but SITEID is assigned
				' only when the lookup succeeds.
				Dim retValSITEID As System.Guid = Nothing
				If dfi.TryGetValueForPropertyAssignment("SITEID", retValSITEID) Then
					Me.[SITEID] = retValSITEID
				End If
			End Sub

			Friend Function BuildDataFormItemForSave() As DataFormItem

				Dim ini As DataFormItem = New DataFormItem()

				Dim objValue As Object = Nothing

				objValue = Me.SITEID
				ini.SetValueIfNotNull("SITEID", objValue)

				Return ini

			End Function
		End Class

		''' <summary>
		''' Numeric values match the Byte codes read in SetValues, so reordering or renumbering
		''' these members changes how stored codes are read.
		''' </summary>
		Public Enum GOALAIMTYPECODEVALUES
			High_Values_Are_Good = 0
			Low_Values_Are_Good = 1
		End Enum

		Public Enum GOALRETRIEVALTYPEVALUES
			Dynamic = 0
			UserInput = 1
		End Enum

		Public Enum GOALTYPEVALUES
			Money = 0
			Number = 1
			Percent = 2
		End Enum

		''' <summary>
		''' Code 0 archives all values and 1 keeps only the last; this field starts at 0.
		''' </summary>
		Public Enum HISTORYTYPECODEVALUES
			Archive_All_Values = 0
			Archive_Only_The_Last = 1
		End Enum
	End Class
End Namespace
