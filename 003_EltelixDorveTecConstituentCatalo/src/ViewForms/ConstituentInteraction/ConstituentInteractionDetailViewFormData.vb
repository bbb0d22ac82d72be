' Holds the fields of a constituent interaction detail view form, filled from a DataFormItem by
' SetValues, which both the reply constructor and the SetValuesFromDataFormItem override reach.
' Text and date fields are read through typed lookups. The four time fields are read as raw values
' and converted to HourMinute. A field that the item lacks leaves its property untouched.
' DataFormInstanceID links the data to the spec id of ConstituentInteractionDetailViewForm.
Imports Eltelix.DorveTec.WebAPI

Namespace ViewForms.ConstituentInteraction

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class ConstituentInteractionDetailViewFormData
	Inherits ViewFormData


	Public Sub New()
	End Sub

	''' <summary>
	''' A Nothing reply or DataFormItem skips the fill, so every property keeps its default.
	''' </summary>
	Public Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply)
		If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
			SetValues(reply.DataFormItem)
		End If
	End Sub

	''' <summary>
	''' The base class overload handles the XML string.
	''' </summary>
	Public Sub New(ByVal dataFormItemXml As String)
		MyBase.SetValuesFromDataFormItem(dataFormItemXml)
	End Sub


	''' <summary>
	''' Returning the detail form's spec id ties this data to that form.
	''' </summary>
	Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
		Get
			Return ConstituentInteractionDetailViewForm.SpecId
		End Get
	End Property

	Public Property ACTUALDATE As System.Nullable(Of System.DateTime)

	Public Property ACTUALENDTIME As HourMinute

	Public Property ACTUALSTARTTIME As HourMinute

	Public Property BELONGSTO As String

	Public Property COMMENT As String

	Public Property EXPECTEDDATE As System.Nullable(Of System.DateTime)

	Public Property EXPECTEDENDTIME As HourMinute

	Public Property EXPECTEDSTARTTIME As HourMinute

	Public Property INTERACTIONCATEGORY As String

	Public Property INTERACTIONSUBCATEGORY As String

	Public Property OBJECTIVE As String

	Public Property OWNER As String

	Public Property PARTICIPANTS As String

	Public Property SITES As String

	Public Property STATUS As String

	Public Property TIMEZONE As String

	Public Property TYPE As String


	''' <summary>
	''' dfi must not be Nothing, because its methods are called without a check. Each field is read
	''' independently, so the order of the reads does not affect the result.
	''' </summary>
	Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		Dim dtTemp1 As System.Nullable(Of DateTime)

		Dim value As Object = Nothing
		Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
		Dim strValue As String = Nothing

		strValue = Nothing
		If (dfi.TryGetValueForPropertyAssignment("PARTICIPANTS", strValue)) Then
			Me.PARTICIPANTS = strValue
		End If

		strValue = Nothing
		If (dfi.TryGetValueForPropertyAssignment("COMMENT", strValue)) Then
			Me.COMMENT = strValue
		End If

		strValue = Nothing
		If (dfi.TryGetValueForPropertyAssignment("BELONGSTO", strValue)) Then
			Me.BELONGSTO = strValue
		End If

		If (dfi.TryGetValueForPropertyAssignment("EXPECTEDDATE", dtTemp1)) Then
			Me.EXPECTEDDATE = dtTemp1
		End If

		' dtTemp1 is reused for both dates without a reset. This is harmless, because each
		' property is assigned only when its own read succeeds.
		If (dfi.TryGetValueForPropertyAssignment("ACTUALDATE", dtTemp1)) Then
			Me.ACTUALDATE = dtTemp1
		End If

		strValue = Nothing
		If (dfi.TryGetValueForPropertyAssignment("OBJECTIVE", strValue)) Then
			Me.OBJECTIVE = strValue
		End If

		strValue = Nothing
		If (dfi.TryGetValueForPropertyAssignment("STATUS", strValue)) Then
			Me.STATUS = strValue
		End If

		strValue = Nothing
		If (dfi.TryGetValueForPropertyAssignment("OWNER", strValue)) Then
			Me.OWNER = strValue
		End If

		strValue = Nothing
		If (dfi.TryGetValueForPropertyAssignment("TYPE", strValue)) Then
			Me.TYPE = strValue
		End If

		strValue = Nothing
		If (dfi.TryGetValueForPropertyAssignment("INTERACTIONCATEGORY", strValue)) Then
			Me.INTERACTIONCATEGORY = strValue
		End If

		strValue = Nothing
		If (dfi.TryGetValueForPropertyAssignment("INTERACTIONSUBCATEGORY", strValue)) Then
			Me.INTERACTIONSUBCATEGORY = strValue
		End If

		strValue = Nothing
		If (dfi.TryGetValueForPropertyAssignment("SITES", strValue)) Then
			Me.SITES = strValue
		End If

		' Time fields arrive either as a data list string, which
		' DataListUtility.DataListStringValueToHourMinute converts, or as an object that CType
		' turns into HourMinute. Nothing and DBNull skip the assignment, so the property keeps its
		' current value.
		value = Nothing
		dffv = Nothing
		If (dfi.TryGetValue("EXPECTEDSTARTTIME", dffv)) Then
			If dffv IsNot Nothing Then
				value = dffv.Value
				If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
					If TypeOf value Is String Then
						Me.EXPECTEDSTARTTIME = DataListUtility.DataListStringValueToHourMinute(CStr(value))
					Else
						Me.EXPECTEDSTARTTIME = CType(value, HourMinute)
					End If
				End If
			End If
		End If

		value = Nothing
		dffv = Nothing
		' Uses the same string-or-object conversion as EXPECTEDSTARTTIME.
		If (dfi.TryGetValue("EXPECTEDENDTIME", dffv)) Then
			If dffv IsNot Nothing Then
				value = dffv.Value
				If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
					If TypeOf value Is String Then
						Me.EXPECTEDENDTIME = DataListUtility.DataListStringValueToHourMinute(CStr(value))
					Else
						Me.EXPECTEDENDTIME = CType(value, HourMinute)
					End If
				End If
			End If
		End If

		strValue = Nothing
		If (dfi.TryGetValueForPropertyAssignment("TIMEZONE", strValue)) Then
			Me.TIMEZONE = strValue
		End If

		value = Nothing
		dffv = Nothing
		' Uses the same conversion as the expected times, applied to the actual start.
		If (dfi.TryGetValue("ACTUALSTARTTIME", dffv)) Then
			If dffv IsNot Nothing Then
				value = dffv.Value
				If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
					If TypeOf value Is String Then
						Me.ACTUALSTARTTIME = DataListUtility.DataListStringValueToHourMinute(CStr(value))
					Else
						Me.ACTUALSTARTTIME = CType(value, HourMinute)
					End If
				End If
			End If
		End If

		value = Nothing
		dffv = Nothing
		' Uses the same conversion, applied to the actual end.
		If (dfi.TryGetValue("ACTUALENDTIME", dffv)) Then
			If dffv IsNot Nothing Then
				value = dffv.Value
				If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
					If TypeOf value Is String Then
						Me.ACTUALENDTIME = DataListUtility.DataListStringValueToHourMinute(CStr(value))
					Else
						Me.ACTUALENDTIME = CType(value, HourMinute)
					End If
				End If
			End If
		End If

	End Sub

	''' <summary>
	''' Sends the base class's item-based fill through SetValues.
	''' </summary>
	Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		Me.SetValues(dataFormItem)
	End Sub

End Class

End Namespace
