' Loads and saves the data for a matching gift condition add form through the data form web
' services. The static MatchingGiftConditionAddForm2 class builds a load request keyed by SpecId,
' can set the context record, and asks DataFormServices to return a
' MatchingGiftConditionAddForm2Data. That data object copies fields out of a DataFormItem in
' SetValues, turning strings, boxed numbers and nested relationship rows into typed properties.
' BuildDataFormItemForSave writes the properties back into a new DataFormItem. Field names are
' string keys repeated in both methods, so a renamed key must be changed everywhere it appears.
Imports System.CodeDom.Compiler
Imports System.Collections.Generic
Imports System.Runtime.CompilerServices
Imports Eltelix.DorveTec.Xml
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.MatchingGiftCondition
Imports Eltelix.DorveTec.WebAPI.DataFormServices

Namespace AddForms.MatchingGiftCondition
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class MatchingGiftConditionAddForm2
	''' <summary>
	''' Shared specification identifier, read directly by CreateLoadRequest and, through SpecId, by
	''' DataFormInstanceID on the data class.
	''' </summary>
	Private Shared ReadOnly _specId As Guid
	''' <summary>
	''' Private so the class is used only through its shared members.
	''' </summary>
	Private Sub New()
	End Sub
	#Region "Data Form Instance Identifier"

	Public Shared ReadOnly Property SpecId() As Guid
		Get
			Return _specId
		End Get
	End Property

	#End Region
	#Region " Data Form Load Services "

	''' <summary>
	''' Returns a new request bound to this form's specification; callers can set fields such as
	''' ContextRecordID on it before passing it to LoadData.
	''' </summary>
	Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
		Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
	End Function

	''' <summary>
	''' Builds the request, attaches the context record id and then calls the request overload, so
	''' both overloads end in the same GetFormData call.
	''' </summary>
	Public Shared Function LoadData(provider As DorveTecWebServiceProvider, contextRecordId As String) As MatchingGiftConditionAddForm2Data
		Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
		request.ContextRecordID = contextRecordId
		Return LoadData(provider, request)
	End Function

	Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As ServiceProxy.DataFormLoadRequest) As MatchingGiftConditionAddForm2Data
		' GetFormData is generic over the data class, so the caller receives a typed
		' MatchingGiftConditionAddForm2Data.
		Return DataFormServices.GetFormData(Of MatchingGiftConditionAddForm2Data)(provider, request)
	End Function

	#End Region
End Class
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class MatchingGiftConditionAddForm2Data
	Inherits Eltelix.DorveTec.WebAPI.AddFormData
	#Region " Construction "

	Public Sub New()
	End Sub
	''' <summary>
	''' Only the reply is read; the request argument is not used. When the reply or its DataFormItem
	''' is Nothing, the object keeps its property defaults, such as 0 for each amount and
	''' Tax_Deductible_Portion_Only for MATCHTYPECODE.
	''' </summary>
	Friend Sub New(reply As ServiceProxy.DataFormLoadReply, request As ServiceProxy.DataFormLoadRequest)
		If (reply IsNot Nothing) AndAlso (reply.DataFormItem IsNot Nothing) Then
			SetValues(reply.DataFormItem)
		End If
	End Sub

	Public Sub New(dfi As DataFormItem)
		SetValues(dfi)

	End Sub

	''' <summary>
	''' Passes the raw item XML to the base class overload instead of calling SetValues directly.
	''' </summary>
	Public Sub New(dataFormItemXml As String)
		MyBase.SetValuesFromDataFormItem(dataFormItemXml)

	End Sub

	#End Region
	#Region " Form Fields "

	Public Property MATCHINGGIFTCONDITIONTYPECODEID As Guid?

	''' <summary>
	''' Non-nullable, so on save it is always boxed as a real number, unlike the nullable limits
	''' below.
	''' </summary>
	Public Property MATCHINGFACTOR As Decimal = 0D

	''' <summary>
	''' The nullable limits start at 0, not Nothing; a limit becomes Nothing only when a caller
	''' assigns it, and it is then boxed to Nothing on save.
	''' </summary>
	Public Property MINMATCHPERGIFT As Decimal? = CType("0", Decimal)

	Public Property MAXMATCHPERGIFT As Decimal? = CType("0", Decimal)

	Public Property MAXMATCHANNUAL As Decimal? = CType("0", Decimal)

	Public Property MAXMATCHTOTAL As Decimal? = CType("0", Decimal)

	Public Property NOTES As String

	''' <summary>
	''' Public field rather than a property; it stays Nothing until a RELATIONSHIPS value with Items
	''' is loaded or a caller assigns it.
	''' </summary>
	Public RELATIONSHIPS As RELATIONSHIPS_DATAITEM()

	Public Enum MATCHTYPECODEVALUES
		Full_Gift_Amount = 0
		Tax_Deductible_Portion_Only = 1
	End Enum

	''' <summary>
	''' Defaults to Tax_Deductible_Portion_Only (1), not to the first member.
	''' </summary>
	Public Property MATCHTYPECODE As MATCHTYPECODEVALUES = MATCHTYPECODEVALUES.Tax_Deductible_Portion_Only

	''' <summary>
	''' The values are not contiguous because Sponsorships is 9, so code must use the members rather
	''' than the positions 0 and 1.
	''' </summary>
	Public Enum REVENUETYPECODEVALUES
		Gifts = 0
		Sponsorships = 9
	End Enum

	Public Property REVENUETYPECODE As REVENUETYPECODEVALUES = REVENUETYPECODEVALUES.Gifts

	Public Property BASECURRENCYID As Guid?

	#End Region
	#Region "Data Form Instance Identifier"

	''' <summary>
	''' Ties the data object to the same specification identifier that the load methods use.
	''' </summary>
	Public Overrides ReadOnly Property DataFormInstanceID() As Guid
		Get
			Return MatchingGiftConditionAddForm2.SpecId
		End Get
	End Property

	#End Region
	#Region " Conversion Methods "

	Public Overrides Function ToDataFormItem() As DataFormItem
		Return BuildDataFormItemForSave()
	End Function

	#End Region
	#Region " Private Methods "

	''' <summary>
	''' Each field is optional. A missing key, a Nothing field or DBNull leaves the current property
	''' value unchanged, so calling this on a partly filled item merges values instead of resetting
	''' them. The working variables are cleared before each field so that an earlier value cannot
	''' carry into the next test.
	''' </summary>
	Friend Sub SetValues(dfi As DataFormItem)
		If dfi Is Nothing Then Return

		Dim val As Object = Nothing
		Dim c As DataFormFieldValue = Nothing
		Dim str As String = Nothing
		Dim guidValue As Guid
		guidValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("MATCHINGGIFTCONDITIONTYPECODEID", guidValue) Then
			Me.MATCHINGGIFTCONDITIONTYPECODEID = guidValue
		End If
		val = Nothing
		c = Nothing
		If dfi.TryGetValue("MATCHINGFACTOR", c) AndAlso c IsNot Nothing Then
			val = c.Value
			If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
				' Values arrive either as data-list strings or as boxed numbers. Strings go
				' through DataListUtility, and everything else goes through CDec, which throws
				' InvalidCastException for a non-numeric type.
				If TypeOf (val) Is String Then
					Me.MATCHINGFACTOR = DataListUtility.DataListStringValueToDec(CStr(val))
				Else
					Me.MATCHINGFACTOR = CDec(val)
				End If
			End If
		End If
		val = Nothing
		c = Nothing
		If dfi.TryGetValue("MINMATCHPERGIFT", c) AndAlso c IsNot Nothing Then
			val = c.Value
			If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
				If TypeOf (val) Is String Then
					Me.MINMATCHPERGIFT = DataListUtility.DataListStringValueToDec(CStr(val))
				Else
					Me.MINMATCHPERGIFT = CType(val, Nullable(Of Decimal))
				End If
			End If
		End If
		val = Nothing
		c = Nothing
		If dfi.TryGetValue("MAXMATCHPERGIFT", c) AndAlso c IsNot Nothing Then
			val = c.Value
			If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
				If TypeOf (val) Is String Then
					Me.MAXMATCHPERGIFT = DataListUtility.DataListStringValueToDec(CStr(val))
				Else
					Me.MAXMATCHPERGIFT = CType(val, Nullable(Of Decimal))
				End If
			End If
		End If
		val = Nothing
		c = Nothing
		If dfi.TryGetValue("MAXMATCHANNUAL", c) AndAlso c IsNot Nothing Then
			val = c.Value
			If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
				If TypeOf (val) Is String Then
					Me.MAXMATCHANNUAL = DataListUtility.DataListStringValueToDec(CStr(val))
				Else
					Me.MAXMATCHANNUAL = CType(val, Nullable(Of Decimal))
				End If
			End If
		End If
		val = Nothing
		c = Nothing
		If dfi.TryGetValue("MAXMATCHTOTAL", c) AndAlso c IsNot Nothing Then
			val = c.Value
			If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
				If TypeOf (val) Is String Then
					Me.MAXMATCHTOTAL = DataListUtility.DataListStringValueToDec(CStr(val))
				Else
					Me.MAXMATCHTOTAL = CType(val, Nullable(Of Decimal))
				End If
			End If
		End If
		str = Nothing
		If dfi.TryGetValueForPropertyAssignment("NOTES", str) Then
			Me.NOTES = str
		End If
		val = Nothing
		c = Nothing
		If dfi.TryGetValue("RELATIONSHIPS", c) AndAlso c IsNot Nothing Then
			val = c.Value
			If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
				' Late-bound access to the value's Items member. This needs late binding to be
				' allowed, and it fails at run time if the value has no such member.
				val = val.[Items]
				If val IsNot Nothing Then
					Dim itemList As List(Of RELATIONSHIPS_DATAITEM) = New List(Of RELATIONSHIPS_DATAITEM)()
					' Each element is cast to DataFormItem and copied into a new row object in
					' source order. An empty collection gives an empty array, not Nothing.
					For Each dfi2 As DataFormItem In CType(val, System.Collections.IEnumerable)
						Dim item As RELATIONSHIPS_DATAITEM = New RELATIONSHIPS_DATAITEM()
						item.SetValues(dfi2)
						itemList.Add(item)
					Next

					val = itemList.ToArray()
					Me.RELATIONSHIPS = CType(val, RELATIONSHIPS_DATAITEM())
				End If
			End If
		End If
		' Starts at 0 and is filled only when the key is present. The byte is then cast to the
		' enum with no range check, so a 5 would be stored as an unnamed MATCHTYPECODEVALUES.
		Dim enumByte As Byte = CByte(CInt(Nothing))
		If dfi.TryGetValueForPropertyAssignment("MATCHTYPECODE", enumByte) Then
			Me.MATCHTYPECODE = CType(enumByte, MATCHTYPECODEVALUES)
		End If
		val = Nothing
		c = Nothing
		If dfi.TryGetValue("REVENUETYPECODE", c) AndAlso c IsNot Nothing Then
			val = c.Value
			If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
				If TypeOf (val) Is String Then
					' A string is read as a short before the enum cast: "9" becomes 9 and maps to
					' Sponsorships. As with MATCHTYPECODE, an unlisted number is kept as it is.
					Me.REVENUETYPECODE = CType(DataListUtility.DataListStringValueToShort(CStr(val)), REVENUETYPECODEVALUES)
				Else
					Me.REVENUETYPECODE = CType(val, REVENUETYPECODEVALUES)
				End If
			End If
		End If
		' Reset because guidValue may still hold the type code id that was read at the top.
		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("BASECURRENCYID", guidValue) Then
			Me.BASECURRENCYID = guidValue
		End If
	End Sub

	''' <summary>
	''' Builds a new item on each call. Each property is boxed into val first, and a nullable with
	''' no value boxes to Nothing, which is what SetValueIfNotNull receives for unset ids and
	''' limits.
	''' </summary>
	Private Function BuildDataFormItemForSave() As DataFormItem
		Dim result As DataFormItem = New DataFormItem()
		Dim val As Object = Nothing
		val = Me.MATCHINGGIFTCONDITIONTYPECODEID
		result.SetValueIfNotNull("MATCHINGGIFTCONDITIONTYPECODEID", val)
		val = Me.MATCHINGFACTOR
		result.SetValueIfNotNull("MATCHINGFACTOR", val)
		val = Me.MINMATCHPERGIFT
		result.SetValueIfNotNull("MINMATCHPERGIFT", val)
		val = Me.MAXMATCHPERGIFT
		result.SetValueIfNotNull("MAXMATCHPERGIFT", val)
		val = Me.MAXMATCHANNUAL
		result.SetValueIfNotNull("MAXMATCHANNUAL", val)
		val = Me.MAXMATCHTOTAL
		result.SetValueIfNotNull("MAXMATCHTOTAL", val)
		val = Me.NOTES
		result.SetValueIfNotNull("NOTES", val)
		val = Me.RELATIONSHIPS
		' Each relationship row is converted into its own DataFormItem. When the array is Nothing,
		' val stays Nothing and is passed to SetValueIfNotNull as it is.
		If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
			Dim items As List(Of DataFormItem) = New List(Of DataFormItem)()
			For Each t As RELATIONSHIPS_DATAITEM In CType(val, System.Collections.IEnumerable)
				Dim item As DataFormItem = t.BuildDataFormItemForSave()
				items.Add(item)
			Next

			val = items.ToArray()
		End If
		result.SetValueIfNotNull("RELATIONSHIPS", val)
		' Enums are passed boxed as their enum type, not as plain numeric codes.
		val = Me.MATCHTYPECODE
		result.SetValueIfNotNull("MATCHTYPECODE", val)
		val = Me.REVENUETYPECODE
		result.SetValueIfNotNull("REVENUETYPECODE", val)
		Return result
	End Function

	''' <summary>
	''' Public entry point that lets the base class refill this object; it merges values the same
	''' way SetValues does.
	''' </summary>
	Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
		SetValues(dataFormItem)
	End Sub

	#End Region
	#Region " Data List Item Definitions "


	''' <summary>
	''' One relationship row, filled and written by the outer class's SetValues and
	''' BuildDataFormItemForSave.
	''' </summary>
	Public NotInheritable Class RELATIONSHIPS_DATAITEM

		Public Property ID As Guid?

		Public Property RELATIONSHIPTYPECODEID As Guid?

		Public Property JOBSCHEDULECODEID As Guid?

		Public Property CAREERLEVELCODEID As Guid?

		''' <summary>
		''' Reads the four ids by key; each absent key leaves its property unchanged, and guidValue
		''' is reset before each key as in the outer class.
		''' </summary>
		Friend Sub SetValues(dfi As DataFormItem)
			Dim c As DataFormFieldValue
			Dim guidValue As Guid
			Dim val As Object = Nothing
			c = Nothing
			guidValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
				Me.ID = guidValue
			End If
			guidValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", guidValue) Then
				Me.RELATIONSHIPTYPECODEID = guidValue
			End If
			guidValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("JOBSCHEDULECODEID", guidValue) Then
				Me.JOBSCHEDULECODEID = guidValue
			End If
			guidValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("CAREERLEVELCODEID", guidValue) Then
				Me.CAREERLEVELCODEID = guidValue
			End If
		End Sub

		''' <summary>
		''' Writes the four ids in the order they are read; an unset id is boxed to Nothing.
		''' </summary>
		Friend Function BuildDataFormItemForSave() As DataFormItem
			Dim result As DataFormItem = New DataFormItem()
			Dim val As Object = Nothing
			val = Me.ID
			result.SetValueIfNotNull("ID", val)
			val = Me.RELATIONSHIPTYPECODEID
			result.SetValueIfNotNull("RELATIONSHIPTYPECODEID", val)
			val = Me.JOBSCHEDULECODEID
			result.SetValueIfNotNull("JOBSCHEDULECODEID", val)
			val = Me.CAREERLEVELCODEID
			result.SetValueIfNotNull("CAREERLEVELCODEID", val)
			Return result
		End Function

	End Class
	#End Region
End Class
End Namespace
