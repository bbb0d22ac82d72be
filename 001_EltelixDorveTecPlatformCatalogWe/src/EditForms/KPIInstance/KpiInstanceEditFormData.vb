' Holds the field values of one KPI instance edit form and converts them to and from the
' platform's DataFormItem. The constructors take a load reply, a DataFormItem or an XML string.
' The reply and DataFormItem paths go through SetValues. SetValues reads each field by name and
' overwrites a property only when the item supplies a usable value, so the field initializers act
' as defaults. ToDataFormItem builds the save payload through BuildDataFormItemForSave, which
' writes back only part of what SetValues reads. The two nested item classes convert the
' MILESTONES and SITESSELECTED collection rows with the same read and write pattern.
Option Explicit On

Namespace EditForms.KPIInstance
	''' <summary>
	''' Sealed, and backed by plain private fields. The only logic is the conversion code in
	''' SetValues and BuildDataFormItemForSave, so a new form field needs a field, a property, a
	''' read block and, if it is saved, a write call.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class KpiInstanceEditFormData
		Inherits Eltelix.DorveTec.WebAPI.EditFormData
	
		''' <summary>
		''' TYPE, PROPERTIES, the added/changed audit fields and SYSTEMRECORDID are filled by
		''' SetValues but are not written by BuildDataFormItemForSave.
		''' </summary>
		Private _TYPE As String

		Private _NAME As String

		Private _DESCRIPTION As String

		Private _PROPERTIES As String

		Private _ADDEDBYUSERNAME As String

		Private _DATEADDED As Nullable(Of DateTime)

		Private _CHANGEDBYUSERNAME As String

		Private _DATECHANGED As Nullable(Of DateTime)

		Private _SYSTEMRECORDID As String

		Private _PARAMETERDATAFORMITEM As String

		''' <summary>
		''' This is a non-nullable Decimal, so it starts at 0 and keeps 0 when the loaded item has
		''' no usable value. A saved form therefore cannot tell 0 from an absent goal.
		''' </summary>
		Private _RAWGOALVALUE As Decimal

		''' <summary>
		''' The default is value 0 of the enum. It holds until SetValues finds a GOALAIMTYPECODE
		''' byte to cast.
		''' </summary>
		Private _GOALAIMTYPECODE As KpiInstanceEditFormData.GOALAIMTYPECODEVALUES = KpiInstanceEditFormData.GOALAIMTYPECODEVALUES.High_Values_Are_Good

		Private _RAWGOODTARGET As Decimal

		Private _RAWSATISFACTORYTARGET As Decimal

		''' <summary>
		''' This is a public array field rather than a property. It stays Nothing until a load
		''' supplies items. SetValues replaces the whole array and never merges with existing rows.
		''' </summary>
		Public MILESTONES() As KpiInstanceEditFormData.MILESTONES_DATAITEM

		Private _HISTORYTYPECODE As KpiInstanceEditFormData.HISTORYTYPECODEVALUES = KpiInstanceEditFormData.HISTORYTYPECODEVALUES.Archive_All_Values

		''' <summary>
		''' A new instance starts at 10 rather than Nothing. A load with no NUMBEROFITEMSTOSTORE
		''' value keeps 10, and that 10 is also what gets written on save.
		''' </summary>
		Private _NUMBEROFITEMSTOSTORE As Nullable(Of Int32) = 10

		''' <summary>
		''' ALLOWSITEFILTER is loaded but not written back by BuildDataFormItemForSave, whereas
		''' SITEFILTERENABLED is written.
		''' </summary>
		Private _ALLOWSITEFILTER As Nullable(Of Boolean)

		Private _SITEFILTERENABLED As Nullable(Of Boolean)

		Public SITESSELECTED() As KpiInstanceEditFormData.SITESSELECTED_DATAITEM

		''' <summary>
		''' FORMDEFINITION through CONTEXTRECORDIDFIELD, along with GOALTYPE and GOALRETRIEVALTYPE,
		''' are read on load but not included in the save item.
		''' </summary>
		Private _FORMDEFINITION As String

		Private _GOALTYPE As KpiInstanceEditFormData.GOALTYPEVALUES = KpiInstanceEditFormData.GOALTYPEVALUES.Money

		Private _GOALRETRIEVALTYPE As KpiInstanceEditFormData.GOALRETRIEVALTYPEVALUES = KpiInstanceEditFormData.GOALRETRIEVALTYPEVALUES.Dynamic

		Private _CURRENCYFIELDID As String

		Private _DECIMALPLACES As Nullable(Of Int32)

		Private _KPICATALOGID As Nullable(Of Guid)

		Private _CONTEXTRECORDIDFIELD As String

		''' <summary>
		''' Passes Nothing as the record ID to the base constructor. All values come from the field
		''' initializers.
		''' </summary>
		Public Sub New()
			MyBase.New(Nothing)
		End Sub

		''' <summary>
		''' request must not be Nothing, because its RecordID is read before any check. A missing
		''' reply or reply.DataFormItem is tolerated and leaves every field at its default.
		''' </summary>
		Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
			MyBase.New(request.RecordID)
			If ((Not (reply) Is Nothing) _
						AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
				Me.SetValues(reply.DataFormItem)
			End If
		End Sub

		''' <summary>
		''' A Nothing item leaves the defaults in place instead of throwing.
		''' </summary>
		Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			MyBase.New
			If ((Not (dfi) Is Nothing)) Then
				Me.SetValues(dfi)
			End If
		End Sub

		''' <summary>
		''' Hands the XML text to the base class's SetValuesFromDataFormItem overload that takes a
		''' String.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.New
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		Public Property TYPE() As String
			Get
				Return _TYPE
			End Get
			Set
				_TYPE = value
			End Set
		End Property

		Public Property [NAME]() As String
			Get
				Return _NAME
			End Get
			Set
				_NAME = value
			End Set
		End Property

		Public Property DESCRIPTION() As String
			Get
				Return _DESCRIPTION
			End Get
			Set
				_DESCRIPTION = value
			End Set
		End Property

		Public Property PROPERTIES() As String
			Get
				Return _PROPERTIES
			End Get
			Set
				_PROPERTIES = value
			End Set
		End Property

		Public Property ADDEDBYUSERNAME() As String
			Get
				Return _ADDEDBYUSERNAME
			End Get
			Set
				_ADDEDBYUSERNAME = value
			End Set
		End Property

		Public Property DATEADDED() As Nullable(Of DateTime)
			Get
				Return _DATEADDED
			End Get
			Set
				_DATEADDED = value
			End Set
		End Property

		Public Property CHANGEDBYUSERNAME() As String
			Get
				Return _CHANGEDBYUSERNAME
			End Get
			Set
				_CHANGEDBYUSERNAME = value
			End Set
		End Property

		Public Property DATECHANGED() As Nullable(Of DateTime)
			Get
				Return _DATECHANGED
			End Get
			Set
				_DATECHANGED = value
			End Set
		End Property

		Public Property SYSTEMRECORDID() As String
			Get
				Return _SYSTEMRECORDID
			End Get
			Set
				_SYSTEMRECORDID = value
			End Set
		End Property

		Public Property PARAMETERDATAFORMITEM() As String
			Get
				Return _PARAMETERDATAFORMITEM
			End Get
			Set
				_PARAMETERDATAFORMITEM = value
			End Set
		End Property

		Public Property RAWGOALVALUE() As Decimal
			Get
				Return _RAWGOALVALUE
			End Get
			Set
				_RAWGOALVALUE = value
			End Set
		End Property

		Public Property GOALAIMTYPECODE() As KpiInstanceEditFormData.GOALAIMTYPECODEVALUES
			Get
				Return _GOALAIMTYPECODE
			End Get
			Set
				_GOALAIMTYPECODE = value
			End Set
		End Property

		Public Property RAWGOODTARGET() As Decimal
			Get
				Return _RAWGOODTARGET
			End Get
			Set
				_RAWGOODTARGET = value
			End Set
		End Property

		Public Property RAWSATISFACTORYTARGET() As Decimal
			Get
				Return _RAWSATISFACTORYTARGET
			End Get
			Set
				_RAWSATISFACTORYTARGET = value
			End Set
		End Property

		Public Property HISTORYTYPECODE() As KpiInstanceEditFormData.HISTORYTYPECODEVALUES
			Get
				Return _HISTORYTYPECODE
			End Get
			Set
				_HISTORYTYPECODE = value
			End Set
		End Property

		Public Property NUMBEROFITEMSTOSTORE() As Nullable(Of Int32)
			Get
				Return _NUMBEROFITEMSTOSTORE
			End Get
			Set
				_NUMBEROFITEMSTOSTORE = value
			End Set
		End Property

		Public Property ALLOWSITEFILTER() As Nullable(Of Boolean)
			Get
				Return _ALLOWSITEFILTER
			End Get
			Set
				_ALLOWSITEFILTER = value
			End Set
		End Property

		Public Property SITEFILTERENABLED() As Nullable(Of Boolean)
			Get
				Return _SITEFILTERENABLED
			End Get
			Set
				_SITEFILTERENABLED = value
			End Set
		End Property

		Public Property FORMDEFINITION() As String
			Get
				Return _FORMDEFINITION
			End Get
			Set
				_FORMDEFINITION = value
			End Set
		End Property

		Public Property GOALTYPE() As KpiInstanceEditFormData.GOALTYPEVALUES
			Get
				Return _GOALTYPE
			End Get
			Set
				_GOALTYPE = value
			End Set
		End Property

		Public Property GOALRETRIEVALTYPE() As KpiInstanceEditFormData.GOALRETRIEVALTYPEVALUES
			Get
				Return _GOALRETRIEVALTYPE
			End Get
			Set
				_GOALRETRIEVALTYPE = value
			End Set
		End Property

		Public Property CURRENCYFIELDID() As String
			Get
				Return _CURRENCYFIELDID
			End Get
			Set
				_CURRENCYFIELDID = value
			End Set
		End Property

		Public Property DECIMALPLACES() As Nullable(Of Int32)
			Get
				Return _DECIMALPLACES
			End Get
			Set
				_DECIMALPLACES = value
			End Set
		End Property

		Public Property KPICATALOGID() As Nullable(Of Guid)
			Get
				Return _KPICATALOGID
			End Get
			Set
				_KPICATALOGID = value
			End Set
		End Property

		Public Property CONTEXTRECORDIDFIELD() As String
			Get
				Return _CONTEXTRECORDIDFIELD
			End Get
			Set
				_CONTEXTRECORDIDFIELD = value
			End Set
		End Property

		''' <summary>
		''' Links this data object to its form definition through KpiInstanceEditForm.SpecId, not
		''' through any value held in this instance.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return KpiInstanceEditForm.SpecId
			End Get
		End Property

		''' <summary>
		''' All save conversion lives in BuildDataFormItemForSave. Each call builds a new
		''' DataFormItem from the current property values.
		''' </summary>
		Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim retDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = Me.BuildDataFormItemForSave
			Return retDfi
		End Function

		''' <summary>
		''' dfi must not be Nothing, because its methods are called without a check. Each block
		''' reads one named field and assigns it only when the try call succeeds, so fields absent
		''' from dfi keep their current values. strval, bbval and bval are reset before each use so
		''' every try call starts from a fixed value.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim val As Object = Nothing
			Dim nval As Nullable(Of DateTime)
			Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim bval As Boolean
			Dim bbval As Byte
			Dim guidval As Guid
			Dim strval As String = Nothing
			strval = Nothing
			If dfi.TryGetValueForPropertyAssignment("TYPE", strval) Then
				Me.TYPE = strval
			End If
			strval = Nothing
			If dfi.TryGetValueForPropertyAssignment("NAME", strval) Then
				Me.NAME = strval
			End If
			strval = Nothing
			If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", strval) Then
				Me.DESCRIPTION = strval
			End If
			strval = Nothing
			If dfi.TryGetValueForPropertyAssignment("PROPERTIES", strval) Then
				Me.PROPERTIES = strval
			End If
			strval = Nothing
			If dfi.TryGetValueForPropertyAssignment("ADDEDBYUSERNAME", strval) Then
				Me.ADDEDBYUSERNAME = strval
			End If
			' nval is not reset between DATEADDED and DATECHANGED, so each assignment relies on
			' the success flag of its own try call.
			If dfi.TryGetValueForPropertyAssignment("DATEADDED", nval) Then
				Me.DATEADDED = nval
			End If
			strval = Nothing
			If dfi.TryGetValueForPropertyAssignment("CHANGEDBYUSERNAME", strval) Then
				Me.CHANGEDBYUSERNAME = strval
			End If
			If dfi.TryGetValueForPropertyAssignment("DATECHANGED", nval) Then
				Me.DATECHANGED = nval
			End If
			strval = Nothing
			If dfi.TryGetValueForPropertyAssignment("SYSTEMRECORDID", strval) Then
				Me.SYSTEMRECORDID = strval
			End If
			strval = Nothing
			If dfi.TryGetValueForPropertyAssignment("PARAMETERDATAFORMITEM", strval) Then
				Me.PARAMETERDATAFORMITEM = strval
			End If
			val = Nothing
			dfv = Nothing
			' A field missing from dfi, or one whose value is Nothing or DBNull, leaves
			' RAWGOALVALUE unchanged. A string value is parsed by
			' DataListUtility.DataListStringValueToDec, and any other value is cast straight to
			' Decimal.
			If dfi.TryGetValue("RAWGOALVALUE", dfv) Then
				If (Not (dfv) Is Nothing) Then
					val = dfv.Value
					If (Not (val) Is Nothing _
								AndAlso Not (val) Is DBNull.Value) Then
						If TypeOf val Is String Then
							Me.RAWGOALVALUE = DataListUtility.DataListStringValueToDec(CType(val,String))
						Else
							Me.RAWGOALVALUE = CType(val,Decimal)
						End If
					End If
				End If
			End If
			' The value is read as a byte and cast to the enum. For example, a stored 1 becomes
			' Low_Values_Are_Good. The cast does not check that the byte names a defined member.
			bbval = 0
			If dfi.TryGetValueForPropertyAssignment("GOALAIMTYPECODE", bbval) Then
				Me.GOALAIMTYPECODE = CType(bbval,KpiInstanceEditFormData.GOALAIMTYPECODEVALUES)
			End If
			val = Nothing
			dfv = Nothing
			If dfi.TryGetValue("RAWGOODTARGET", dfv) Then
				If (Not (dfv) Is Nothing) Then
					val = dfv.Value
					If (Not (val) Is Nothing _
								AndAlso Not (val) Is DBNull.Value) Then
						If TypeOf val Is String Then
							Me.RAWGOODTARGET = DataListUtility.DataListStringValueToDec(CType(val,String))
						Else
							Me.RAWGOODTARGET = CType(val,Decimal)
						End If
					End If
				End If
			End If
			val = Nothing
			dfv = Nothing
			If dfi.TryGetValue("RAWSATISFACTORYTARGET", dfv) Then
				If (Not (dfv) Is Nothing) Then
					val = dfv.Value
					If (Not (val) Is Nothing _
								AndAlso Not (val) Is DBNull.Value) Then
						If TypeOf val Is String Then
							Me.RAWSATISFACTORYTARGET = DataListUtility.DataListStringValueToDec(CType(val,String))
						Else
							Me.RAWSATISFACTORYTARGET = CType(val,Decimal)
						End If
					End If
				End If
			End If
			val = Nothing
			dfv = Nothing
			' The value's Items member is reached through late binding on an Object. Each element
			' is converted by the For Each loop into a DataFormItem and filled by
			' MILESTONES_DATAITEM.SetValues. For example, two rows become an array of two items in
			' the same order. If Items is Nothing, MILESTONES keeps its previous value.
			If dfi.TryGetValue("MILESTONES", dfv) Then
				If (Not (dfv) Is Nothing) Then
					val = dfv.Value
					If (Not (val) Is Nothing _
								AndAlso Not (val) Is DBNull.Value) Then
						val = val.Items
						If (Not (val) Is Nothing) Then
							Dim itemList As System.Collections.Generic.List(Of KpiInstanceEditFormData.MILESTONES_DATAITEM) = New System.Collections.Generic.List(Of KpiInstanceEditFormData.MILESTONES_DATAITEM)
							Dim itemDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
							For Each itemDfi In CType(val,System.Collections.IEnumerable)
								Dim dataItem As KpiInstanceEditFormData.MILESTONES_DATAITEM = New KpiInstanceEditFormData.MILESTONES_DATAITEM
								dataItem.SetValues(itemDfi)
								itemList.Add(dataItem)
							Next
							val = itemList.ToArray
							Me.MILESTONES = CType(val,KpiInstanceEditFormData.MILESTONES_DATAITEM())
						End If
					End If
				End If
			End If
			val = Nothing
			dfv = Nothing
			' Both branches convert through Integer before casting to the enum. For example, the
			' string "1" or a boxed 1 both give Archive_Only_The_Last.
			If dfi.TryGetValue("HISTORYTYPECODE", dfv) Then
				If (Not (dfv) Is Nothing) Then
					val = dfv.Value
					If (Not (val) Is Nothing _
								AndAlso Not (val) Is DBNull.Value) Then
						If TypeOf val Is String Then
							Me.HISTORYTYPECODE = CType(CType(val,Integer),KpiInstanceEditFormData.HISTORYTYPECODEVALUES)
						Else
							Me.HISTORYTYPECODE = CType(CType(val,Integer),KpiInstanceEditFormData.HISTORYTYPECODEVALUES)
						End If
					End If
				End If
			End If
			val = Nothing
			dfv = Nothing
			' A string is parsed by DataListUtility.DataListStringValueToInt, and any other value
			' is cast to Nullable(Of Int32). An absent or DBNull value keeps the initial 10.
			If dfi.TryGetValue("NUMBEROFITEMSTOSTORE", dfv) Then
				If (Not (dfv) Is Nothing) Then
					val = dfv.Value
					If (Not (val) Is Nothing _
								AndAlso Not (val) Is DBNull.Value) Then
						If TypeOf val Is String Then
							Me.NUMBEROFITEMSTOSTORE = DataListUtility.DataListStringValueToInt(CType(val,String))
						Else
							Me.NUMBEROFITEMSTOSTORE = CType(val, Nullable(Of Int32))
						End If
					End If
				End If
			End If
			' A plain Boolean is used as the out value, so once the field is present the nullable
			' property always receives True or False, never Nothing.
			bval = CType(Nothing,Boolean)
			If dfi.TryGetValueForPropertyAssignment("ALLOWSITEFILTER", bval) Then
				Me.ALLOWSITEFILTER = bval
			End If
			bval = CType(Nothing,Boolean)
			If dfi.TryGetValueForPropertyAssignment("SITEFILTERENABLED", bval) Then
				Me.SITEFILTERENABLED = bval
			End If
			val = Nothing
			dfv = Nothing
			' Converted the same way as MILESTONES, one SITESSELECTED_DATAITEM per row, and the
			' array is replaced as a whole.
			If dfi.TryGetValue("SITESSELECTED", dfv) Then
				If (Not (dfv) Is Nothing) Then
					val = dfv.Value
					If (Not (val) Is Nothing _
								AndAlso Not (val) Is DBNull.Value) Then
						val = val.Items
						If (Not (val) Is Nothing) Then
							Dim itemList As System.Collections.Generic.List(Of KpiInstanceEditFormData.SITESSELECTED_DATAITEM) = New System.Collections.Generic.List(Of KpiInstanceEditFormData.SITESSELECTED_DATAITEM)
							Dim itemDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
							For Each itemDfi In CType(val,System.Collections.IEnumerable)
								Dim dataItem As KpiInstanceEditFormData.SITESSELECTED_DATAITEM = New KpiInstanceEditFormData.SITESSELECTED_DATAITEM
								dataItem.SetValues(itemDfi)
								itemList.Add(dataItem)
							Next
							val = itemList.ToArray
							Me.SITESSELECTED = CType(val,KpiInstanceEditFormData.SITESSELECTED_DATAITEM())
						End If
					End If
				End If
			End If
			strval = Nothing
			If dfi.TryGetValueForPropertyAssignment("FORMDEFINITION", strval) Then
				Me.FORMDEFINITION = strval
			End If
			' GOALTYPE and GOALRETRIEVALTYPE use the same byte-to-enum cast. For example, 2 gives
			' Percent for GOALTYPE.
			bbval = 0
			If dfi.TryGetValueForPropertyAssignment("GOALTYPE", bbval) Then
				Me.GOALTYPE = CType(bbval,KpiInstanceEditFormData.GOALTYPEVALUES)
			End If
			bbval = 0
			If dfi.TryGetValueForPropertyAssignment("GOALRETRIEVALTYPE", bbval) Then
				Me.GOALRETRIEVALTYPE = CType(bbval,KpiInstanceEditFormData.GOALRETRIEVALTYPEVALUES)
			End If
			strval = Nothing
			If dfi.TryGetValueForPropertyAssignment("CURRENCYFIELDID", strval) Then
				Me.CURRENCYFIELDID = strval
			End If
			val = Nothing
			dfv = Nothing
			' Uses the same string-or-cast conversion as NUMBEROFITEMSTOSTORE, but with no preset
			' default, so an absent value stays Nothing.
			If dfi.TryGetValue("DECIMALPLACES", dfv) Then
				If (Not (dfv) Is Nothing) Then
					val = dfv.Value
					If (Not (val) Is Nothing _
								AndAlso Not (val) Is DBNull.Value) Then
						If TypeOf val Is String Then
							Me.DECIMALPLACES = DataListUtility.DataListStringValueToInt(CType(val,String))
						Else
							Me.DECIMALPLACES = CType(val, Nullable(Of Int32))
						End If
					End If
				End If
			End If
			' A found ID is stored as a non-null Nullable(Of Guid). An absent one leaves
			' KPICATALOGID as it was.
			guidval = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("KPICATALOGID", guidval) Then
				Me.KPICATALOGID = guidval
			End If
			strval = Nothing
			If dfi.TryGetValueForPropertyAssignment("CONTEXTRECORDIDFIELD", strval) Then
				Me.CONTEXTRECORDIDFIELD = strval
			End If
		End Sub

		''' <summary>
		''' Builds a new item each call and passes each value through SetValueIfNotNull.
		''' RAWGOALVALUE, the targets and the enum codes are value types, so they are boxed and
		''' handed over even when they are 0.
		''' </summary>
		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim retDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim val As Object = Nothing
			val = Me.[NAME]
			retDfi.SetValueIfNotNull("NAME", val)
			val = Me.DESCRIPTION
			retDfi.SetValueIfNotNull("DESCRIPTION", val)
			val = Me.PARAMETERDATAFORMITEM
			retDfi.SetValueIfNotNull("PARAMETERDATAFORMITEM", val)
			val = Me.RAWGOALVALUE
			retDfi.SetValueIfNotNull("RAWGOALVALUE", val)
			val = Me.GOALAIMTYPECODE
			retDfi.SetValueIfNotNull("GOALAIMTYPECODE", val)
			val = Me.RAWGOODTARGET
			retDfi.SetValueIfNotNull("RAWGOODTARGET", val)
			val = Me.RAWSATISFACTORYTARGET
			retDfi.SetValueIfNotNull("RAWSATISFACTORYTARGET", val)
			' Each milestone is turned into its own DataFormItem, and the array of those items
			' replaces val. Every element must be non-Nothing, because BuildDataFormItemForSave is
			' called on each one. When MILESTONES is Nothing, val stays Nothing and is passed on
			' as is.
			val = Me.MILESTONES
			If (Not (val) Is Nothing _
						AndAlso Not (val) Is DBNull.Value) Then
				Dim itemList As System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				Dim item As KpiInstanceEditFormData.MILESTONES_DATAITEM
				For Each item In (CType(val,System.Collections.IEnumerable))
					Dim itemDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = item.BuildDataFormItemForSave
					itemList.Add(itemDfi)
				Next
				val = itemList.ToArray
			End If
			retDfi.SetValueIfNotNull("MILESTONES", val)
			val = Me.HISTORYTYPECODE
			retDfi.SetValueIfNotNull("HISTORYTYPECODE", val)
			val = Me.NUMBEROFITEMSTOSTORE
			retDfi.SetValueIfNotNull("NUMBEROFITEMSTOSTORE", val)
			val = Me.SITEFILTERENABLED
			retDfi.SetValueIfNotNull("SITEFILTERENABLED", val)
			' Converted element by element in the same way as MILESTONES, with the same rule that
			' no element may be Nothing.
			val = Me.SITESSELECTED
			If (Not (val) Is Nothing _
						AndAlso Not (val) Is DBNull.Value) Then
				Dim itemList As System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				Dim item As KpiInstanceEditFormData.SITESSELECTED_DATAITEM
				For Each item In (CType(val,System.Collections.IEnumerable))
					Dim itemDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = item.BuildDataFormItemForSave
					itemList.Add(itemDfi)
				Next
				val = itemList.ToArray
			End If
			retDfi.SetValueIfNotNull("SITESSELECTED", val)
			Return retDfi
		End Function

		''' <summary>
		''' Forwards to SetValues with no Nothing check, unlike the DataFormItem constructor, so a
		''' Nothing argument throws.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub

		''' <summary>
		''' One milestone row. It has no record ID or form link of its own; its owner creates, fills
		''' and serializes it through the two Friend methods.
		''' </summary>
		Public NotInheritable Class MILESTONES_DATAITEM
		
			Private _DATE As Nullable(Of DateTime)

			''' <summary>
			''' The three Decimal values start at 0 and keep 0 when a row lacks them. They are
			''' always handed to SetValueIfNotNull on save.
			''' </summary>
			Private _RAWGOAL As Decimal

			Private _RAWGOODTARGET As Decimal

			Private _RAWSATISFACTORYTARGET As Decimal

			Public Sub New()
				MyBase.New
			End Sub

			Public Property [DATE]() As Nullable(Of DateTime)
				Get
					Return _DATE
				End Get
				Set
					_DATE = value
				End Set
			End Property

			Public Property RAWGOAL() As Decimal
				Get
					Return _RAWGOAL
				End Get
				Set
					_RAWGOAL = value
				End Set
			End Property

			Public Property RAWGOODTARGET() As Decimal
				Get
					Return _RAWGOODTARGET
				End Get
				Set
					_RAWGOODTARGET = value
				End Set
			End Property

			Public Property RAWSATISFACTORYTARGET() As Decimal
				Get
					Return _RAWSATISFACTORYTARGET
				End Get
				Set
					_RAWSATISFACTORYTARGET = value
				End Set
			End Property

			''' <summary>
			''' Follows the same pattern as the owner's SetValues. The date goes through the typed
			''' try call, and each Decimal is taken from the raw field value, being parsed when it
			''' is a string and cast otherwise. Nothing and DBNull leave the current value. The val
			''' and dfv resets before the DATE read have no effect on it.
			''' </summary>
			Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				Dim val As Object = Nothing
				Dim nval As Nullable(Of DateTime)
				Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
				val = Nothing
				dfv = Nothing
				If dfi.TryGetValueForPropertyAssignment("DATE", nval) Then
					Me.DATE = nval
				End If
				val = Nothing
				dfv = Nothing
				If dfi.TryGetValue("RAWGOAL", dfv) Then
					If (Not (dfv) Is Nothing) Then
						val = dfv.Value
						If (Not (val) Is Nothing _
									AndAlso Not (val) Is DBNull.Value) Then
							If TypeOf val Is String Then
								Me.RAWGOAL = DataListUtility.DataListStringValueToDec(CType(val,String))
							Else
								Me.RAWGOAL = CType(val,Decimal)
							End If
						End If
					End If
				End If
				val = Nothing
				dfv = Nothing
				If dfi.TryGetValue("RAWGOODTARGET", dfv) Then
					If (Not (dfv) Is Nothing) Then
						val = dfv.Value
						If (Not (val) Is Nothing _
									AndAlso Not (val) Is DBNull.Value) Then
							If TypeOf val Is String Then
								Me.RAWGOODTARGET = DataListUtility.DataListStringValueToDec(CType(val,String))
							Else
								Me.RAWGOODTARGET = CType(val,Decimal)
							End If
						End If
					End If
				End If
				val = Nothing
				dfv = Nothing
				If dfi.TryGetValue("RAWSATISFACTORYTARGET", dfv) Then
					If (Not (dfv) Is Nothing) Then
						val = dfv.Value
						If (Not (val) Is Nothing _
									AndAlso Not (val) Is DBNull.Value) Then
							If TypeOf val Is String Then
								Me.RAWSATISFACTORYTARGET = DataListUtility.DataListStringValueToDec(CType(val,String))
							Else
								Me.RAWSATISFACTORYTARGET = CType(val,Decimal)
							End If
						End If
					End If
				End If
			End Sub

			''' <summary>
			''' Writes all four row fields. A row with no date still passes a Nothing DATE to
			''' SetValueIfNotNull.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				Dim retDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				Dim val As Object = Nothing
				val = Me.DATE
				retDfi.SetValueIfNotNull("DATE", val)
				val = Me.RAWGOAL
				retDfi.SetValueIfNotNull("RAWGOAL", val)
				val = Me.RAWGOODTARGET
				retDfi.SetValueIfNotNull("RAWGOODTARGET", val)
				val = Me.RAWSATISFACTORYTARGET
				retDfi.SetValueIfNotNull("RAWSATISFACTORYTARGET", val)
				Return retDfi
			End Function
		End Class

		''' <summary>
		''' One selected-site row holding only an optional site ID. It round-trips through the same
		''' Friend SetValues and BuildDataFormItemForSave pair.
		''' </summary>
		Public NotInheritable Class SITESSELECTED_DATAITEM
		
			Private _SITEID As Nullable(Of Guid)

			Public Sub New()
				MyBase.New
			End Sub

			Public Property SITEID() As Nullable(Of Guid)
				Get
					Return _SITEID
				End Get
				Set
					_SITEID = value
				End Set
			End Property

			''' <summary>
			''' val and dfv are declared and reset but not used. Only the SITEID try call affects
			''' the result, and an absent ID leaves SITEID as Nothing.
			''' </summary>
			Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				Dim val As Object = Nothing
				Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
				val = Nothing
				dfv = Nothing
				Dim guidval As Guid = System.Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("SITEID", guidval) Then
					Me.SITEID = guidval
				End If
			End Sub

			''' <summary>
			''' The row item holds just SITEID, handed over even when Nothing.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				Dim retDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				Dim val As Object = Nothing
				val = Me.SITEID
				retDfi.SetValueIfNotNull("SITEID", val)
				Return retDfi
			End Function
		End Class

		''' <summary>
		''' The numbers are the stored codes that SetValues casts from bytes. Renumbering a member
		''' changes how existing stored values load.
		''' </summary>
		Public Enum GOALAIMTYPECODEVALUES
			High_Values_Are_Good = 0
			Low_Values_Are_Good = 1
		End Enum

		Public Enum GOALRETRIEVALTYPEVALUES
			Dynamic = 0
			UserInput = 1
		End Enum

		''' <summary>
		''' Money is 0, which is also the field default, so a load without GOALTYPE gives the same
		''' result as an explicit 0.
		''' </summary>
		Public Enum GOALTYPEVALUES
			Money = 0
			Number = 1
			Percent = 2
		End Enum

		''' <summary>
		''' SetValues maps these numbers through an Integer conversion. Archive_All_Values, value 0,
		''' is also the initial HISTORYTYPECODE.
		''' </summary>
		Public Enum HISTORYTYPECODEVALUES
			Archive_All_Values = 0
			Archive_Only_The_Last = 1
		End Enum
	End Class
End Namespace
