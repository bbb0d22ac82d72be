' Holds the settings of a constituent duplicate search process as loaded from a view data form,
' with one property per form field. The constructors leave every property at its default, fill the
' properties from a load reply, or pass an XML item string to the base class. Filling from a
' DataFormItem always runs through SetValues, which the SetValuesFromDataFormItem override also
' calls. Nullable properties stay Nothing when a field is absent, while enum properties keep their
' numeric default of zero. DataFormInstanceID ties each instance to the spec id of
' ConstituentDuplicateSearchProcessViewForm.
Imports Eltelix.DorveTec.WebAPI

Namespace ViewForms.ConstituentDuplicateSearchProcess

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class ConstituentDuplicateSearchProcessViewFormData
	Inherits ViewFormData

	''' <summary>
	''' The numeric value of each member is the threshold percentage itself, so Medium_80 converts
	''' to 80. Zero is not a member, so an ADDRESSMATCHTHRESHOLD that was never set holds the
	''' unnamed value 0.
	''' </summary>
	Public Enum ADDRESSMATCHTHRESHOLDVALUES As Integer
		Low_70 = 70
		Medium_80 = 80
		High_90 = 90
		Exact_100 = 100
	End Enum

	''' <summary>
	''' Members run from 1 to 9, and each value equals its name. The leading underscore is needed
	''' because a Visual Basic identifier cannot start with a digit.
	''' </summary>
	Public Enum LEFTPOSTCODECOUNTVALUES As Integer
		_1 = 1
		_2 = 2
		_3 = 3
		_4 = 4
		_5 = 5
		_6 = 6
		_7 = 7
		_8 = 8
		_9 = 9
	End Enum

	''' <summary>
	''' Unlimited is 0, so a form that never supplies MAXMATCHPERCONSTITUENT reads as Unlimited by
	''' default.
	''' </summary>
	Public Enum MAXMATCHPERCONSTITUENTVALUES As Integer
		Unlimited = 0
		_1 = 1
		_2 = 2
		_3 = 3
		_4 = 4
		_5 = 5
		_6 = 6
		_7 = 7
		_8 = 8
		_9 = 9
		_10 = 10
	End Enum

	''' <summary>
	''' Uses the same 70 to 100 scale as the address threshold, but as a separate type, so each
	''' property accepts only its own enum.
	''' </summary>
	Public Enum NAMEMATCHTHRESHOLDVALUES As Integer
		Low_70 = 70
		Medium_80 = 80
		High_90 = 90
		Exact_100 = 100
	End Enum

	''' <summary>
	''' Fast_Process is 0, which is also the value OPTIONCODE holds when the form does not supply
	''' the field.
	''' </summary>
	Public Enum OPTIONCODEVALUES As Integer
		Fast_Process = 0
		Detailed_Process = 1
		Custom_Settings = 2
	End Enum

	''' <summary>
	''' As with the other thresholds, a property that was never assigned holds 0, which matches none
	''' of these members.
	''' </summary>
	Public Enum OVERALLMATCHTHRESHOLDVALUES As Integer
		Low_70 = 70
		Medium_80 = 80
		High_90 = 90
		Exact_100 = 100
	End Enum


	Public Sub New()
	End Sub

	''' <summary>
	''' When the reply or its DataFormItem is Nothing, nothing is read and every property keeps its
	''' default.
	''' </summary>
	Public Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply)
		If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
			SetValues(reply.DataFormItem)
		End If
	End Sub

	''' <summary>
	''' Parsing the XML string is left to the base class overload of SetValuesFromDataFormItem.
	''' </summary>
	Public Sub New(ByVal dataFormItemXml As String)
		MyBase.SetValuesFromDataFormItem(dataFormItemXml)
	End Sub


	''' <summary>
	''' Returns the companion view form's spec id, so this data and that form identify the same form
	''' spec.
	''' </summary>
	Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
		Get
			Return ConstituentDuplicateSearchProcessViewForm.SpecId
		End Get
	End Property

	Public Property ADDRESSMATCHTHRESHOLD As ADDRESSMATCHTHRESHOLDVALUES

	Public Property BUSINESSPROCESSCATALOGID As System.Nullable(Of System.Guid)

	Public Property CHECKBIRTHDATE As System.Nullable(Of Boolean)

	Public Property CHECKCOUNTRY As System.Nullable(Of Boolean)

	Public Property CHECKEMAIL As System.Nullable(Of Boolean)

	Public Property CHECKGENDER As System.Nullable(Of Boolean)

	Public Property CHECKMAIDENNAME As System.Nullable(Of Boolean)

	Public Property CHECKMIDDLENAME As System.Nullable(Of Boolean)

	Public Property CHECKPHONE As System.Nullable(Of Boolean)

	Public Property CHECKPOSTCODE As System.Nullable(Of Boolean)

	Public Property CHECKSTATE As System.Nullable(Of Boolean)

	Public Property IDSETREGISTERID As System.Nullable(Of System.Guid)

	Public Property INCLUDEDECEASED As System.Nullable(Of Boolean)

	Public Property INCLUDEGROUPS As System.Nullable(Of Boolean)

	Public Property INCLUDEINACTIVE As System.Nullable(Of Boolean)

	Public Property INCLUDEORGANIZATIONS As System.Nullable(Of Boolean)

	Public Property ISEXHAUSTIVE As System.Nullable(Of Boolean)

	Public Property ISINCREMENTAL As System.Nullable(Of Boolean)

	Public Property LASTRUNON As System.Nullable(Of System.DateTime)

	Public Property LEFTPOSTCODECOUNT As LEFTPOSTCODECOUNTVALUES

	Public Property MAXMATCHPERCONSTITUENT As MAXMATCHPERCONSTITUENTVALUES

	Public Property NAME As String

	Public Property NAMEMATCHTHRESHOLD As NAMEMATCHTHRESHOLDVALUES

	Public Property OPTIONCODE As OPTIONCODEVALUES

	Public Property OVERALLMATCHTHRESHOLD As OVERALLMATCHTHRESHOLDVALUES

	Public Property PARAMETERSID As System.Nullable(Of System.Guid)

	Public Property REQUIRESECONDARYMATCH As System.Nullable(Of Boolean)


	''' <summary>
	''' Copies each field found in dfi into the matching property. A field that the item does not
	''' supply leaves its property unchanged, so calling this on an object that is already filled
	''' overwrites only the fields that are present. dfi must not be Nothing, because its methods
	''' are called without a check.
	''' </summary>
	Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		Dim bTemp As Boolean
		Dim bITemp As Byte
		Dim dtTemp1 As System.Nullable(Of DateTime)
		Dim gTemp As Guid

		Dim value As Object = Nothing
		Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
		Dim strValue As String = Nothing

		strValue = Nothing
		If (dfi.TryGetValueForPropertyAssignment("NAME", strValue)) Then
			Me.NAME = strValue
		End If

		' OPTIONCODE arrives as a Byte and is widened into the enum. CType does no range check, so
		' a byte such as 7 becomes an enum value with no named member.
		bITemp = Nothing
		If (dfi.TryGetValueForPropertyAssignment("OPTIONCODE", bITemp)) Then
			Me.OPTIONCODE = CType(bITemp, OPTIONCODEVALUES)
		End If

		bTemp = Nothing
		If (dfi.TryGetValueForPropertyAssignment("ISINCREMENTAL", bTemp)) Then
			Me.ISINCREMENTAL = bTemp
		End If

		' The property is assigned only when the read succeeds, so a missing LASTRUNON leaves the
		' property as it was, which is Nothing on a fresh object.
		If (dfi.TryGetValueForPropertyAssignment("LASTRUNON", dtTemp1)) Then
			Me.LASTRUNON = dtTemp1
		End If

		gTemp = Nothing
		If (dfi.TryGetValueForPropertyAssignment("IDSETREGISTERID", gTemp)) Then
			Me.IDSETREGISTERID = gTemp
		End If

		bTemp = Nothing
		If (dfi.TryGetValueForPropertyAssignment("ISEXHAUSTIVE", bTemp)) Then
			Me.ISEXHAUSTIVE = bTemp
		End If

		bTemp = Nothing
		If (dfi.TryGetValueForPropertyAssignment("CHECKPHONE", bTemp)) Then
			Me.CHECKPHONE = bTemp
		End If

		bTemp = Nothing
		If (dfi.TryGetValueForPropertyAssignment("CHECKEMAIL", bTemp)) Then
			Me.CHECKEMAIL = bTemp
		End If

		bTemp = Nothing
		If (dfi.TryGetValueForPropertyAssignment("REQUIRESECONDARYMATCH", bTemp)) Then
			Me.REQUIRESECONDARYMATCH = bTemp
		End If

		bITemp = Nothing
		' This is the same Byte-to-enum path as OPTIONCODE. A stored 0 maps to Unlimited, and
		' anything above 10 is kept as an unnamed value.
		If (dfi.TryGetValueForPropertyAssignment("MAXMATCHPERCONSTITUENT", bITemp)) Then
			Me.MAXMATCHPERCONSTITUENT = CType(bITemp, MAXMATCHPERCONSTITUENTVALUES)
		End If

		' The thresholds are read as raw field values because they may arrive either as a data
		' list string or as a number. A string goes through
		' DataListUtility.DataListStringValueToInt. Any other type is converted with CType, which
		' raises InvalidCastException if the value cannot become an Integer. Nothing and DBNull
		' skip the assignment and leave the property unchanged.
		value = Nothing
		dffv = Nothing
		If (dfi.TryGetValue("NAMEMATCHTHRESHOLD", dffv)) Then
			If dffv IsNot Nothing Then
				value = dffv.Value
				If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
					If TypeOf value Is String Then
						Me.NAMEMATCHTHRESHOLD = CType(DataListUtility.DataListStringValueToInt(CStr(value)), NAMEMATCHTHRESHOLDVALUES)
					Else
						Me.NAMEMATCHTHRESHOLD = CType(CType(value, Integer), NAMEMATCHTHRESHOLDVALUES)
					End If
				End If
			End If
		End If

		value = Nothing
		dffv = Nothing
		' Follows the same string-or-number conversion as NAMEMATCHTHRESHOLD.
		If (dfi.TryGetValue("ADDRESSMATCHTHRESHOLD", dffv)) Then
			If dffv IsNot Nothing Then
				value = dffv.Value
				If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
					If TypeOf value Is String Then
						Me.ADDRESSMATCHTHRESHOLD = CType(DataListUtility.DataListStringValueToInt(CStr(value)), ADDRESSMATCHTHRESHOLDVALUES)
					Else
						Me.ADDRESSMATCHTHRESHOLD = CType(CType(value, Integer), ADDRESSMATCHTHRESHOLDVALUES)
					End If
				End If
			End If
		End If

		value = Nothing
		dffv = Nothing
		' Follows the same string-or-number conversion as NAMEMATCHTHRESHOLD.
		If (dfi.TryGetValue("OVERALLMATCHTHRESHOLD", dffv)) Then
			If dffv IsNot Nothing Then
				value = dffv.Value
				If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
					If TypeOf value Is String Then
						Me.OVERALLMATCHTHRESHOLD = CType(DataListUtility.DataListStringValueToInt(CStr(value)), OVERALLMATCHTHRESHOLDVALUES)
					Else
						Me.OVERALLMATCHTHRESHOLD = CType(CType(value, Integer), OVERALLMATCHTHRESHOLDVALUES)
					End If
				End If
			End If
		End If

		bTemp = Nothing
		If (dfi.TryGetValueForPropertyAssignment("CHECKSTATE", bTemp)) Then
			Me.CHECKSTATE = bTemp
		End If

		bTemp = Nothing
		If (dfi.TryGetValueForPropertyAssignment("CHECKPOSTCODE", bTemp)) Then
			Me.CHECKPOSTCODE = bTemp
		End If

		bITemp = Nothing
		' Like OPTIONCODE, this is read as a Byte, so a value outside 1 to 9 is stored as an
		' unnamed enum value rather than rejected.
		If (dfi.TryGetValueForPropertyAssignment("LEFTPOSTCODECOUNT", bITemp)) Then
			Me.LEFTPOSTCODECOUNT = CType(bITemp, LEFTPOSTCODECOUNTVALUES)
		End If

		bTemp = Nothing
		If (dfi.TryGetValueForPropertyAssignment("CHECKCOUNTRY", bTemp)) Then
			Me.CHECKCOUNTRY = bTemp
		End If

		bTemp = Nothing
		If (dfi.TryGetValueForPropertyAssignment("CHECKMIDDLENAME", bTemp)) Then
			Me.CHECKMIDDLENAME = bTemp
		End If

		bTemp = Nothing
		If (dfi.TryGetValueForPropertyAssignment("CHECKMAIDENNAME", bTemp)) Then
			Me.CHECKMAIDENNAME = bTemp
		End If

		bTemp = Nothing
		If (dfi.TryGetValueForPropertyAssignment("CHECKBIRTHDATE", bTemp)) Then
			Me.CHECKBIRTHDATE = bTemp
		End If

		bTemp = Nothing
		If (dfi.TryGetValueForPropertyAssignment("CHECKGENDER", bTemp)) Then
			Me.CHECKGENDER = bTemp
		End If

		bTemp = Nothing
		If (dfi.TryGetValueForPropertyAssignment("INCLUDEINACTIVE", bTemp)) Then
			Me.INCLUDEINACTIVE = bTemp
		End If

		bTemp = Nothing
		If (dfi.TryGetValueForPropertyAssignment("INCLUDEDECEASED", bTemp)) Then
			Me.INCLUDEDECEASED = bTemp
		End If

		bTemp = Nothing
		If (dfi.TryGetValueForPropertyAssignment("INCLUDEGROUPS", bTemp)) Then
			Me.INCLUDEGROUPS = bTemp
		End If

		bTemp = Nothing
		If (dfi.TryGetValueForPropertyAssignment("INCLUDEORGANIZATIONS", bTemp)) Then
			Me.INCLUDEORGANIZATIONS = bTemp
		End If

		gTemp = Nothing
		If (dfi.TryGetValueForPropertyAssignment("BUSINESSPROCESSCATALOGID", gTemp)) Then
			Me.BUSINESSPROCESSCATALOGID = gTemp
		End If

		gTemp = Nothing
		If (dfi.TryGetValueForPropertyAssignment("PARAMETERSID", gTemp)) Then
			Me.PARAMETERSID = gTemp
		End If

	End Sub

	''' <summary>
	''' Routes the base class's item-based fill to SetValues, the same path the reply constructor
	''' uses.
	''' </summary>
	Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		Me.SetValues(dataFormItem)
	End Sub

End Class

End Namespace
