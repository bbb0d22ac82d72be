' Holds the field values of an educational history attribute add form and converts them to and
' from the DataFormItem name/value container used by the web API. Values come in through
' SetValues, which the reply constructor, the DataFormItem constructor and the
' SetValuesFromDataFormItem override all call, and go out through ToDataFormItem, which builds a
' fresh item from a subset of the properties. The rows of the ATTRIBUTECATEGORIES collection are
' read one DataFormItem per row by the nested item class. The form ID is taken from
' EducationalHistoryAttributeAddForm.SpecId rather than stored here.
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.UIModeling.Core
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec
Imports System.CodeDom.Compiler

Namespace AddForms.EducationalHistoryAttribute

'''<summary>
' A class that represents data for Educational History values.
'''</summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class EducationalHistoryAttributeAddFormData
	Inherits Eltelix.DorveTec.WebAPI.AddFormData

	'''<summary>
	''' Creates a new, empty add form data object.
	''' </summary>
	Public Sub New()
	End Sub

	'''<summary>
	''' Constructor to create a new add form data object that can be used to set field values.  
	''' The form load request will be sent to the provider to load default values for the form.
	''' </summary>
	''' <param name="reply">A DataFormLoadReply containing default values to set on the form data object.</param>
	''' <param name="request">The request that generated the passed reply.</param>
	Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
		' A missing reply, or a reply without a DataFormItem, leaves every property at its
		' default, so the object ends up like one built by the parameterless constructor.
		If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
			Me.SetValues(reply.DataFormItem)
		End If
	End Sub

	'''<summary>
	''' Create a new form data object that represents data already saved in the database.
	''' </summary>
	''' <param name="dfi">The DataFormItem containing form data values.</param>
    Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		' SetValues returns at once on Nothing, so passing Nothing here gives an empty object
		' rather than an exception.
		Me.SetValues(dfi)
	End Sub

	'''<summary>
	''' Create a new form data object that represents data already saved in the database.
	''' </summary>
	''' <param name="dataFormItemXml">The XML string serialization of a DataFormItem containing form data values</param>
    Public Sub New(ByVal dataFormItemXml As String)
		' The XML string goes to the base class's string overload, which does the parsing and
		' mapping.
		MyBase.SetValuesFromDataFormItem(dataFormItemXml)
	End Sub

	''' <summary>
	''' HEADERCAPTION is read by SetValues but not written by BuildDataFormItemForSave, so it only
	''' travels from the loaded data into this object.
	''' </summary>
	Public Property HEADERCAPTION As String
	Public Property ATTRIBUTECATEGORYID As System.Nullable(Of System.Guid)
	Public Property STRINGVALUE As String
	Public Property NUMBERVALUE As System.Nullable(Of Integer)
	Public Property MONEYVALUE As System.Nullable(Of Decimal)
	Public Property DATEVALUE As System.Nullable(Of Date)

	''' <summary>
	''' The members take the default underlying values No = 0 and Yes = 1, which SetValues relies on
	''' when it casts a stored byte to this enum.
	''' </summary>
	Public Enum BOOLEANVALUEVALUES
		No
		Yes
	End Enum

	''' <summary>
	''' As a non-nullable enum this property starts as No, and because its boxed value is never
	''' Nothing it is always handed to the saved item.
	''' </summary>
	Public Property BOOLEANVALUE As BOOLEANVALUEVALUES
	Public Property CODETABLEVALUE As System.Nullable(Of System.Guid)
	Public Property FUZZYDATEVALUE As FuzzyDate
	Public Property CONSTITUENTIDVALUE As System.Nullable(Of System.Guid)
	Public Property HOURMINUTEVALUE As HourMinute
	Public Property MEMOVALUE As String

	''' <summary>
	''' One row of the ATTRIBUTECATEGORIES collection; each instance reads and writes its own
	''' DataFormItem with the same lookup-then-assign pattern as the outer class.
	''' </summary>
	Public NotInheritable Class ATTRIBUTECATEGORIES_DATAITEM

		'''<summary>
		''' Creates a new array item with default values.
		'''</summary>
		Public Sub New()
		End Sub

		Public Property ID As System.Nullable(Of System.Guid)
		Public Property DATATYPECODE As System.Nullable(Of Integer)
		Public Property CONSTITUENTSEARCHLISTCATALOGID As System.Nullable(Of System.Guid)
		Public Property CODETABLENAME As String

		''' <summary>
		''' dfi must not be Nothing, because unlike the outer SetValues there is no check here;
		''' fields missing from dfi keep their current values.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim value As Object = Nothing
			Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim valueString As String = Nothing
			Dim valueGuid As Guid

			valueGuid = Nothing
			If dfi.TryGetValueForPropertyAssignment("ID", valueGuid) Then Me.ID = valueGuid

			value = Nothing
			dffv = Nothing
			' DATATYPECODE is read raw because it may arrive as a string or as a boxed number: a
			' string goes through DataListStringValueToInt, while a boxed 3 is cast directly to 3,
			' and Nothing or DBNull leaves the property unchanged.
			If (dfi.TryGetValue("DATATYPECODE", dffv)) Then
				If dffv IsNot Nothing Then
					value = dffv.Value
					If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
						If TypeOf value Is String Then
							Me.DATATYPECODE = DataListUtility.DataListStringValueToInt(CType(value, String))
						Else
							Me.DATATYPECODE = CType(value, Integer?)
						End If
					End If
				End If
			End If

			valueGuid = Nothing
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTSEARCHLISTCATALOGID", valueGuid) Then Me.CONSTITUENTSEARCHLISTCATALOGID = valueGuid

			valueString = Nothing
			If dfi.TryGetValueForPropertyAssignment("CODETABLENAME", valueString) Then Me.CODETABLENAME = valueString

		End Sub

		''' <summary>
		''' Copies each of the four fields into an Object first, so the same SetValueIfNotNull call
		''' serves Guid?, Integer? and String values.
		''' </summary>
		Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim value As Object = Nothing

			value = Me.ID
			dfi.SetValueIfNotNull("ID", value)
			value = Me.DATATYPECODE
			dfi.SetValueIfNotNull("DATATYPECODE", value)
			value = Me.CONSTITUENTSEARCHLISTCATALOGID
			dfi.SetValueIfNotNull("CONSTITUENTSEARCHLISTCATALOGID", value)
			value = Me.CODETABLENAME
			dfi.SetValueIfNotNull("CODETABLENAME", value)

			Return dfi
		End Function

	End Class


	''' <summary>
	''' This is a public field, not a property; SetValues replaces the whole array when the data
	''' supplies the collection, and BuildDataFormItemForSave does not write it back.
	''' </summary>
	Public ATTRIBUTECATEGORIES As ATTRIBUTECATEGORIES_DATAITEM()
	Public Property COMMENT As String
	Public Property STARTDATE As System.Nullable(Of Date)
	Public Property ENDDATE As System.Nullable(Of Date)
	''' <summary>
	''' RECORDTYPESTRING, TRANSACTIONCURRENCYID and BASECURRENCYID are loaded by SetValues but are
	''' not included by BuildDataFormItemForSave.
	''' </summary>
	Public Property RECORDTYPESTRING As String
	Public Property CURRENCYID As System.Nullable(Of System.Guid)
	Public Property TRANSACTIONCURRENCYID As System.Nullable(Of System.Guid)
	Public Property BASECURRENCYID As System.Nullable(Of System.Guid)

	''' <summary>
	''' The ID of the Data Form that uses this data.
	''' </summary>
	Public Overrides ReadOnly Property DataFormInstanceID() As Guid
		Get
			Return EducationalHistoryAttributeAddForm.SpecId
		End Get
	End Property

	''' <summary>
	''' Delegates to BuildDataFormItemForSave, so only the properties listed there reach the
	''' returned item, and each call builds a new one.
	''' </summary>
	Public Overrides Function ToDataFormItem() As DataFormItem
		Return Me.BuildDataFormItemForSave()
	End Function

	''' <summary>
	''' A Nothing dfi returns immediately; otherwise each field is assigned only when its lookup
	''' succeeds, so a partial item updates just the fields it contains and leaves the rest as they
	''' were.
	''' </summary>
	Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		If dfi Is Nothing Then
			Return
		End If

		Dim value As Object = Nothing
		Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
		Dim valueString As String = Nothing
		Dim valueDateTime As Date?
		Dim valueGuid As Guid
		valueString = Nothing
		If dfi.TryGetValueForPropertyAssignment("HEADERCAPTION", valueString) Then Me.HEADERCAPTION = valueString

		' Resetting before each lookup keeps one field's Guid from carrying into the next field's
		' lookup.
		valueGuid = Nothing
		If dfi.TryGetValueForPropertyAssignment("ATTRIBUTECATEGORYID", valueGuid) Then Me.ATTRIBUTECATEGORYID = valueGuid
		valueString = Nothing
		If dfi.TryGetValueForPropertyAssignment("STRINGVALUE", valueString) Then Me.STRINGVALUE = valueString

		value = Nothing
		dffv = Nothing
		' NUMBERVALUE needs the raw value because it may be a string or a boxed Integer: a string
		' is parsed by DataListStringValueToInt, a boxed 7 is cast to 7, and Nothing or DBNull
		' skips the field.
		If (dfi.TryGetValue("NUMBERVALUE", dffv)) Then
			If dffv IsNot Nothing Then
				value = dffv.Value
				If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
					If TypeOf value Is String Then
						Me.NUMBERVALUE = DataListUtility.DataListStringValueToInt(CType(value, String))
					Else
						Me.NUMBERVALUE = CType(value, Integer?)
					End If
				End If
			End If
		End If

		value = Nothing
		dffv = Nothing
		If (dfi.TryGetValue("MONEYVALUE", dffv)) Then
			If dffv IsNot Nothing Then
				value = dffv.Value
				If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
					If TypeOf value Is String Then
						' This follows the same two-way handling as NUMBERVALUE, except that
						' strings are parsed to Decimal.
						Me.MONEYVALUE = DataListUtility.DataListStringValueToDec(CType(value, String))
					Else
						Me.MONEYVALUE = CType(value, Decimal?)
					End If
				End If
			End If
		End If

		If dfi.TryGetValueForPropertyAssignment("DATEVALUE", valueDateTime) Then Me.DATEVALUE = valueDateTime
        ' The value is read as a Byte and cast, so a stored 1 becomes Yes and 0 becomes No; any
        ' other byte gives an enum value with no named member.
        Dim valueBOOLEANVALUE As Byte = 0
		If dfi.TryGetValueForPropertyAssignment("BOOLEANVALUE", valueBOOLEANVALUE) Then Me.BOOLEANVALUE = CType(valueBOOLEANVALUE, BOOLEANVALUEVALUES)

		valueGuid = Nothing
		If dfi.TryGetValueForPropertyAssignment("CODETABLEVALUE", valueGuid) Then Me.CODETABLEVALUE = valueGuid

		value = Nothing
		dffv = Nothing
		If (dfi.TryGetValue("FUZZYDATEVALUE", dffv)) Then
			If dffv IsNot Nothing Then
				value = dffv.Value
				If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
					If TypeOf value Is String Then
						' Strings go through DataListStringValueToFuzzyDate; any other stored
						' object must already be a FuzzyDate for the cast to succeed.
						Me.FUZZYDATEVALUE = DataListUtility.DataListStringValueToFuzzyDate(CType(value, String))
					Else
						Me.FUZZYDATEVALUE = CType(value, FuzzyDate)
					End If
				End If
			End If
		End If

		valueGuid = Nothing
		If dfi.TryGetValueForPropertyAssignment("CONSTITUENTIDVALUE", valueGuid) Then Me.CONSTITUENTIDVALUE = valueGuid

		value = Nothing
		dffv = Nothing
		If (dfi.TryGetValue("HOURMINUTEVALUE", dffv)) Then
			If dffv IsNot Nothing Then
				value = dffv.Value
				If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
					If TypeOf value Is String Then
						Me.HOURMINUTEVALUE = DataListUtility.DataListStringValueToHourMinute(CType(value, String))
					Else
						Me.HOURMINUTEVALUE = CType(value, HourMinute)
					End If
				End If
			End If
		End If

		valueString = Nothing
		If dfi.TryGetValueForPropertyAssignment("MEMOVALUE", valueString) Then Me.MEMOVALUE = valueString

		value = Nothing
		dffv = Nothing
		If (dfi.TryGetValue("ATTRIBUTECATEGORIES", dffv)) Then
			If dffv IsNot Nothing Then
				value = dffv.Value
				If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
					' Items is resolved late-bound on the Object, so this needs Option Strict Off
					' and fails at run time if the value has no Items member.
					value = value.Items
					If value IsNot Nothing Then
						Dim results As New List(Of ATTRIBUTECATEGORIES_DATAITEM)()
						' Each element must be a DataFormItem, and each becomes one row through
						' the row's own SetValues, keeping the order of the source collection.
						For Each rowDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In DirectCast(value, IEnumerable)
							Dim rowItem As New ATTRIBUTECATEGORIES_DATAITEM()
							rowItem.SetValues(rowDfi)
							results.Add(rowItem)
						Next
						' An empty Items collection yields a zero-length array, while an Items of
						' Nothing leaves the existing array untouched.
						value = results.ToArray()
						Me.ATTRIBUTECATEGORIES = CType(value, ATTRIBUTECATEGORIES_DATAITEM())
					End If
				End If
			End If
		End If

		valueString = Nothing
		If dfi.TryGetValueForPropertyAssignment("COMMENT", valueString) Then Me.COMMENT = valueString
		If dfi.TryGetValueForPropertyAssignment("STARTDATE", valueDateTime) Then Me.STARTDATE = valueDateTime
		If dfi.TryGetValueForPropertyAssignment("ENDDATE", valueDateTime) Then Me.ENDDATE = valueDateTime
		valueString = Nothing
		If dfi.TryGetValueForPropertyAssignment("RECORDTYPESTRING", valueString) Then Me.RECORDTYPESTRING = valueString

		valueGuid = Nothing
		If dfi.TryGetValueForPropertyAssignment("CURRENCYID", valueGuid) Then Me.CURRENCYID = valueGuid
		valueGuid = Nothing
		If dfi.TryGetValueForPropertyAssignment("TRANSACTIONCURRENCYID", valueGuid) Then Me.TRANSACTIONCURRENCYID = valueGuid
		valueGuid = Nothing
		If dfi.TryGetValueForPropertyAssignment("BASECURRENCYID", valueGuid) Then Me.BASECURRENCYID = valueGuid
	End Sub

	''' <summary>
	''' Only the fields listed here are written; HEADERCAPTION, ATTRIBUTECATEGORIES,
	''' RECORDTYPESTRING and the transaction and base currency IDs are left out of the saved item.
	''' </summary>
	Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		Dim value As Object = Nothing
		value = Me.ATTRIBUTECATEGORYID
		dfi.SetValueIfNotNull("ATTRIBUTECATEGORYID", value)
		value = Me.STRINGVALUE
		dfi.SetValueIfNotNull("STRINGVALUE", value)
		value = Me.NUMBERVALUE
		dfi.SetValueIfNotNull("NUMBERVALUE", value)
		value = Me.MONEYVALUE
		dfi.SetValueIfNotNull("MONEYVALUE", value)
		value = Me.DATEVALUE
		dfi.SetValueIfNotNull("DATEVALUE", value)
		value = Me.BOOLEANVALUE
		dfi.SetValueIfNotNull("BOOLEANVALUE", value)
		value = Me.CODETABLEVALUE
		dfi.SetValueIfNotNull("CODETABLEVALUE", value)
		' FUZZYDATEVALUE and HOURMINUTEVALUE are sent as the strings from ToStorageString rather
		' than as the objects themselves.
		value = Me.FUZZYDATEVALUE.ToStorageString()
		dfi.SetValueIfNotNull("FUZZYDATEVALUE", value)
		value = Me.CONSTITUENTIDVALUE
		dfi.SetValueIfNotNull("CONSTITUENTIDVALUE", value)
		value = Me.HOURMINUTEVALUE.ToStorageString()
		dfi.SetValueIfNotNull("HOURMINUTEVALUE", value)
		value = Me.MEMOVALUE
		dfi.SetValueIfNotNull("MEMOVALUE", value)
		value = Me.COMMENT
		dfi.SetValueIfNotNull("COMMENT", value)
		value = Me.STARTDATE
		dfi.SetValueIfNotNull("STARTDATE", value)
		value = Me.ENDDATE
		dfi.SetValueIfNotNull("ENDDATE", value)
		value = Me.CURRENCYID
		dfi.SetValueIfNotNull("CURRENCYID", value)
		Return dfi
	End Function

	''' <summary>
	''' Sets the add form data object values using the provided DataFormItem.
	''' </summary>
	''' <param name="dataFormItem">The Data Form Item to use for setting the values.</param>
	Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
		' Routes the base class's DataFormItem entry point to SetValues, so it shares that
		' method's null check and merge behaviour.
		Me.SetValues(dataFormItem)
	End Sub
End Class

End Namespace
