Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.ConstituentDuplicateSearchProcess
	''' <summary>
	''' This class contains all the values for all the controls on the data form for editing. Load it from a
	''' data form load reply or a data form item, set its property values, and build a data form item for saving.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
		Public NotInheritable Class ConstituentDuplicateSearchProcessEditFormData
		Inherits EditFormData
		''' <summary>
		''' Each member's value is the threshold percentage itself, so the value is sent as an
		''' integer (70, 80, 90 or 100). 0 is not a member, but it is what an unset property holds.
		''' </summary>
		Public Enum ADDRESSMATCHTHRESHOLDVALUES
			Low_70 = 70
			Medium_80 = 80
			High_90 = 90
			Exact_100 = 100
		End Enum
		''' <summary>
		''' Members _1 to _9 carry the values 1 to 9. SetValues reads this field as a Byte.
		''' </summary>
		Public Enum LEFTPOSTCODECOUNTVALUES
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

		Public Enum NAMEMATCHTHRESHOLDVALUES
			Low_70 = 70
			Medium_80 = 80
			High_90 = 90
			Exact_100 = 100
		End Enum
		''' <summary>
		''' SetValues reads this field as a Byte and converts it, so a stored 0, 1 or 2 maps to
		''' these members.
		''' </summary>
		Public Enum OPTIONCODEVALUES
			Fast_Process = 0
			Detailed_Process = 1
			Custom_Settings = 2
		End Enum

		Public Enum OVERALLMATCHTHRESHOLDVALUES
			Low_70 = 70
			Medium_80 = 80
			High_90 = 90
			Exact_100 = 100
		End Enum


		''' <summary>
		''' Instantiates a new instance of ConstituentDuplicateSearchProcessEditFormData.
		''' </summary>
		Public Sub New()
			' The cast picks the base constructor that takes a String, so the instance starts with
			' no record ID.
			MyBase.New(CType(Nothing, String))
		End Sub
		''' <summary>
		''' Used to create an instance of ConstituentDuplicateSearchProcessEditFormData from a data form load reply.
		''' </summary>
		Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
			' The record ID comes from the request, not the reply. Saving this instance targets
			' the record that was asked for.
			MyBase.New(request.RecordID)
			If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
				SetValues(reply.DataFormItem)
			End If
		End Sub
		''' <summary>
		''' Instantiates a new instance of data form data from the specified data form item.
		''' </summary>
		Public Sub New(ByVal dfi As XmlTypes.DataForms.DataFormItem)
			' A Nothing item is allowed and leaves every property at its default.
			If dfi IsNot Nothing Then
				SetValues(dfi)
			End If
		End Sub
		''' <summary>
		''' Instantiates a new instance of data form data from the specified data form item xml.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			SetValuesFromDataFormItem(dataFormItemXml)
		End Sub


		''' <value>Represents \DataFormItem\BBCRMDuplicateSearchProcess\RECORDTYPEID property on the
		''' ConstituentDuplicateSearchProcess data form.</value>
		Public Property RECORDTYPEID() As System.Nullable(Of Guid)
		''' <value>Represents \DataFormItem\BBCRMDuplicateSearchProcess\OPTIONCODE property on the
		''' ConstituentDuplicateSearchProcess data form.</value>
		Public Property OPTIONCODE() As ConstituentDuplicateSearchProcessEditFormData.OPTIONCODEVALUES
		''' <value>Represents \DataFormItem\BBCRMDuplicateSearchProcess\ISINCREMENTAL property on the
		''' ConstituentDuplicateSearchProcess data form.</value>
		Public Property ISINCREMENTAL() As System.Nullable(Of Boolean)
		''' <value>Represents \DataFormItem\BBCRMDuplicateSearchProcess\IDSETREGISTERID property on the
		''' ConstituentDuplicateSearchProcess data form.</value>
		Public Property IDSETREGISTERID() As System.Nullable(Of Guid)
		''' <value>Represents \DataFormItem\BBCRMDuplicateSearchProcess\ISEXHAUSTIVE property on the
		''' ConstituentDuplicateSearchProcess data form.</value>
		Public Property ISEXHAUSTIVE() As System.Nullable(Of Boolean)
		''' <value>Represents \DataFormItem\BBCRMDuplicateSearchProcess\CHECKPHONE property on the
		''' ConstituentDuplicateSearchProcess data form.</value>
		Public Property CHECKPHONE() As System.Nullable(Of Boolean)
		''' <value>Represents \DataFormItem\BBCRMDuplicateSearchProcess\CHECKEMAIL property on the
		''' ConstituentDuplicateSearchProcess data form.</value>
		Public Property CHECKEMAIL() As System.Nullable(Of Boolean)
		''' <value>Represents \DataFormItem\BBCRMDuplicateSearchProcess\NAMEMATCHTHRESHOLD property on the
		''' ConstituentDuplicateSearchProcess data form.</value>
		Public Property NAMEMATCHTHRESHOLD() As ConstituentDuplicateSearchProcessEditFormData.NAMEMATCHTHRESHOLDVALUES
		''' <value>Represents \DataFormItem\BBCRMDuplicateSearchProcess\ADDRESSMATCHTHRESHOLD property on the
		''' ConstituentDuplicateSearchProcess data form.</value>
		Public Property ADDRESSMATCHTHRESHOLD() As ConstituentDuplicateSearchProcessEditFormData.ADDRESSMATCHTHRESHOLDVALUES
		''' <value>Represents \DataFormItem\BBCRMDuplicateSearchProcess\OVERALLMATCHTHRESHOLD property on the
		''' ConstituentDuplicateSearchProcess data form.</value>
		Public Property OVERALLMATCHTHRESHOLD() As ConstituentDuplicateSearchProcessEditFormData.OVERALLMATCHTHRESHOLDVALUES
		''' <value>Represents \DataFormItem\BBCRMDuplicateSearchProcess\CHECKSTATE property on the
		''' ConstituentDuplicateSearchProcess data form.</value>
		Public Property CHECKSTATE() As System.Nullable(Of Boolean)
		''' <value>Represents \DataFormItem\BBCRMDuplicateSearchProcess\CHECKPOSTCODE property on the
		''' ConstituentDuplicateSearchProcess data form.</value>
		Public Property CHECKPOSTCODE() As System.Nullable(Of Boolean)
		''' <value>Represents \DataFormItem\BBCRMDuplicateSearchProcess\LEFTPOSTCODECOUNT property on the
		''' ConstituentDuplicateSearchProcess data form.</value>
		Public Property LEFTPOSTCODECOUNT() As ConstituentDuplicateSearchProcessEditFormData.LEFTPOSTCODECOUNTVALUES
		''' <value>Represents \DataFormItem\BBCRMDuplicateSearchProcess\CHECKCOUNTRY property on the
		''' ConstituentDuplicateSearchProcess data form.</value>
		Public Property CHECKCOUNTRY() As System.Nullable(Of Boolean)
		''' <value>Represents \DataFormItem\BBCRMDuplicateSearchProcess\CHECKBIRTHDATE property on the
		''' ConstituentDuplicateSearchProcess data form.</value>
		Public Property CHECKBIRTHDATE() As System.Nullable(Of Boolean)
		''' <value>Represents \DataFormItem\BBCRMDuplicateSearchProcess\CHECKGENDER property on the
		''' ConstituentDuplicateSearchProcess data form.</value>
		Public Property CHECKGENDER() As System.Nullable(Of Boolean)
		''' <value>Represents \DataFormItem\BBCRMDuplicateSearchProcess\CHECKMIDDLENAME property on the
		''' ConstituentDuplicateSearchProcess data form.</value>
		Public Property CHECKMIDDLENAME() As System.Nullable(Of Boolean)
		''' <value>Represents \DataFormItem\BBCRMDuplicateSearchProcess\CHECKMAIDENNAME property on the
		''' ConstituentDuplicateSearchProcess data form.</value>
		Public Property CHECKMAIDENNAME() As System.Nullable(Of Boolean)
		''' <value>Represents \DataFormItem\BBCRMDuplicateSearchProcess\INCLUDEINACTIVE property on the
		''' ConstituentDuplicateSearchProcess data form.</value>
		Public Property INCLUDEINACTIVE() As System.Nullable(Of Boolean)
		''' <value>Represents \DataFormItem\BBCRMDuplicateSearchProcess\INCLUDEDECEASED property on the
		''' ConstituentDuplicateSearchProcess data form.</value>
		Public Property INCLUDEDECEASED() As System.Nullable(Of Boolean)
		''' <value>Represents \DataFormItem\BBCRMDuplicateSearchProcess\INCLUDEGROUPS property on the
		''' ConstituentDuplicateSearchProcess data form.</value>
		Public Property INCLUDEGROUPS() As System.Nullable(Of Boolean)
		''' <value>Represents \DataFormItem\BBCRMDuplicateSearchProcess\INCLUDEORGANIZATIONS property on the
		''' ConstituentDuplicateSearchProcess data form.</value>
		Public Property INCLUDEORGANIZATIONS() As System.Nullable(Of Boolean)


		Public Overrides ReadOnly Property DataFormInstanceID() As Guid
			Get
				Return ConstituentDuplicateSearchProcessEditForm.SpecId
			End Get
		End Property

		Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Return BuildDataFormItemForSave()
		End Function

		''' <summary>
		''' A field that is missing or cannot be read leaves its property unchanged. For nullable
		''' properties this keeps "not supplied" (Nothing) distinct from False. The item must not be
		''' Nothing.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As XmlTypes.DataForms.DataFormItem)

			Dim vb As Boolean
			Dim vt As Byte
			Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim vg As Guid
			Dim dfiValue As Object = Nothing

			' Read all properties from the DataFormItem instance into this strongly-typed class.
			vg = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("RECORDTYPEID", vg) Then
				Me.RECORDTYPEID = vg
			End If

			vt = 0
			' The Byte is converted to the enum without a range check. A stored 5 becomes an enum
			' holding 5, not an error.
			If dfi.TryGetValueForPropertyAssignment("OPTIONCODE", vt) Then
				Me.OPTIONCODE = vt
			End If

			vb = False
			If dfi.TryGetValueForPropertyAssignment("ISINCREMENTAL", vb) Then
				Me.ISINCREMENTAL = vb
			End If

			vg = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("IDSETREGISTERID", vg) Then
				Me.IDSETREGISTERID = vg
			End If

			vb = False
			If dfi.TryGetValueForPropertyAssignment("ISEXHAUSTIVE", vb) Then
				Me.ISEXHAUSTIVE = vb
			End If

			vb = False
			If dfi.TryGetValueForPropertyAssignment("CHECKPHONE", vb) Then
				Me.CHECKPHONE = vb
			End If

			vb = False
			If dfi.TryGetValueForPropertyAssignment("CHECKEMAIL", vb) Then
				Me.CHECKEMAIL = vb
			End If

			' The thresholds are read by hand because the value can arrive as a list-code string
			' or as an Integer. Nothing and DBNull both leave the property unchanged.
			dfiValue = Nothing
			dffv = Nothing
			If dfi.TryGetValue("NAMEMATCHTHRESHOLD", dffv) Then
				If dffv IsNot Nothing Then
					dfiValue = dffv.Value
					If dfiValue IsNot Nothing AndAlso dfiValue IsNot System.DBNull.Value Then
						Dim vs As String
						If TypeOf (dfiValue) Is String Then
							vs = dfiValue
							' Strings go through DataListStringValueToInt. Anything else must be a
							' boxed Integer.
							Me.NAMEMATCHTHRESHOLD = DataListUtility.DataListStringValueToInt(vs)
						Else
							' DirectCast unboxes only an exact Integer. A boxed Byte, Short or
							' Long here throws InvalidCastException.
							Me.NAMEMATCHTHRESHOLD = DirectCast(dfiValue, Integer)
						End If
					End If
				End If
			End If

			dfiValue = Nothing
			dffv = Nothing
			If dfi.TryGetValue("ADDRESSMATCHTHRESHOLD", dffv) Then
				If dffv IsNot Nothing Then
					dfiValue = dffv.Value
					If dfiValue IsNot Nothing AndAlso dfiValue IsNot System.DBNull.Value Then
						Dim vs As String
						If TypeOf (dfiValue) Is String Then
							vs = dfiValue
							Me.ADDRESSMATCHTHRESHOLD = DataListUtility.DataListStringValueToInt(vs)
						Else
							Me.ADDRESSMATCHTHRESHOLD = DirectCast(dfiValue, Integer)
						End If
					End If
				End If
			End If

			dfiValue = Nothing
			dffv = Nothing
			If dfi.TryGetValue("OVERALLMATCHTHRESHOLD", dffv) Then
				If dffv IsNot Nothing Then
					dfiValue = dffv.Value
					If dfiValue IsNot Nothing AndAlso dfiValue IsNot System.DBNull.Value Then
						Dim vs As String
						If TypeOf (dfiValue) Is String Then
							vs = dfiValue
							Me.OVERALLMATCHTHRESHOLD = DataListUtility.DataListStringValueToInt(vs)
						Else
							Me.OVERALLMATCHTHRESHOLD = DirectCast(dfiValue, Integer)
						End If
					End If
				End If
			End If

			vb = False
			If dfi.TryGetValueForPropertyAssignment("CHECKSTATE", vb) Then
				Me.CHECKSTATE = vb
			End If

			vb = False
			If dfi.TryGetValueForPropertyAssignment("CHECKPOSTCODE", vb) Then
				Me.CHECKPOSTCODE = vb
			End If

			vt = 0
			' Same Byte-to-enum path as OPTIONCODE. Values outside 1 to 9 pass through unchecked.
			If dfi.TryGetValueForPropertyAssignment("LEFTPOSTCODECOUNT", vt) Then
				Me.LEFTPOSTCODECOUNT = vt
			End If

			vb = False
			If dfi.TryGetValueForPropertyAssignment("CHECKCOUNTRY", vb) Then
				Me.CHECKCOUNTRY = vb
			End If

			vb = False
			If dfi.TryGetValueForPropertyAssignment("CHECKBIRTHDATE", vb) Then
				Me.CHECKBIRTHDATE = vb
			End If

			vb = False
			If dfi.TryGetValueForPropertyAssignment("CHECKGENDER", vb) Then
				Me.CHECKGENDER = vb
			End If

			vb = False
			If dfi.TryGetValueForPropertyAssignment("CHECKMIDDLENAME", vb) Then
				Me.CHECKMIDDLENAME = vb
			End If

			vb = False
			If dfi.TryGetValueForPropertyAssignment("CHECKMAIDENNAME", vb) Then
				Me.CHECKMAIDENNAME = vb
			End If

			vb = False
			If dfi.TryGetValueForPropertyAssignment("INCLUDEINACTIVE", vb) Then
				Me.INCLUDEINACTIVE = vb
			End If

			vb = False
			If dfi.TryGetValueForPropertyAssignment("INCLUDEDECEASED", vb) Then
				Me.INCLUDEDECEASED = vb
			End If

			vb = False
			If dfi.TryGetValueForPropertyAssignment("INCLUDEGROUPS", vb) Then
				Me.INCLUDEGROUPS = vb
			End If

			vb = False
			If dfi.TryGetValueForPropertyAssignment("INCLUDEORGANIZATIONS", vb) Then
				Me.INCLUDEORGANIZATIONS = vb
			End If

		End Sub

		''' <summary>
		''' RECORDTYPEID and ISINCREMENTAL are read by SetValues but are not written here, so the
		''' saved item never carries them.
		''' </summary>
		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()

			Dim temp As Object = Nothing

			' Set DataFormItem properties from this strongly-typed class.
			temp = Me.OPTIONCODE
			dfi.SetValueIfNotNull("OPTIONCODE", temp)

			temp = Me.IDSETREGISTERID
			dfi.SetValueIfNotNull("IDSETREGISTERID", temp)

			temp = Me.ISEXHAUSTIVE
			dfi.SetValueIfNotNull("ISEXHAUSTIVE", temp)

			temp = Me.CHECKPHONE
			dfi.SetValueIfNotNull("CHECKPHONE", temp)

			temp = Me.CHECKEMAIL
			dfi.SetValueIfNotNull("CHECKEMAIL", temp)

			temp = Me.NAMEMATCHTHRESHOLD
			dfi.SetValueIfNotNull("NAMEMATCHTHRESHOLD", temp)

			temp = Me.ADDRESSMATCHTHRESHOLD
			dfi.SetValueIfNotNull("ADDRESSMATCHTHRESHOLD", temp)

			temp = Me.OVERALLMATCHTHRESHOLD
			dfi.SetValueIfNotNull("OVERALLMATCHTHRESHOLD", temp)

			temp = Me.CHECKSTATE
			dfi.SetValueIfNotNull("CHECKSTATE", temp)

			temp = Me.CHECKPOSTCODE
			dfi.SetValueIfNotNull("CHECKPOSTCODE", temp)

			temp = Me.LEFTPOSTCODECOUNT
			dfi.SetValueIfNotNull("LEFTPOSTCODECOUNT", temp)

			temp = Me.CHECKCOUNTRY
			dfi.SetValueIfNotNull("CHECKCOUNTRY", temp)

			temp = Me.CHECKBIRTHDATE
			dfi.SetValueIfNotNull("CHECKBIRTHDATE", temp)

			temp = Me.CHECKGENDER
			dfi.SetValueIfNotNull("CHECKGENDER", temp)

			temp = Me.CHECKMIDDLENAME
			dfi.SetValueIfNotNull("CHECKMIDDLENAME", temp)

			temp = Me.CHECKMAIDENNAME
			dfi.SetValueIfNotNull("CHECKMAIDENNAME", temp)

			temp = Me.INCLUDEINACTIVE
			dfi.SetValueIfNotNull("INCLUDEINACTIVE", temp)

			temp = Me.INCLUDEDECEASED
			dfi.SetValueIfNotNull("INCLUDEDECEASED", temp)

			temp = Me.INCLUDEGROUPS
			dfi.SetValueIfNotNull("INCLUDEGROUPS", temp)

			temp = Me.INCLUDEORGANIZATIONS
			dfi.SetValueIfNotNull("INCLUDEORGANIZATIONS", temp)

			Return dfi
		End Function

		''' <summary>
		''' From the specified data form item, all of the property values are set on this
		''' ConstituentDuplicateSearchProcessEditFormData instance.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As XmlTypes.DataForms.DataFormItem)
			' Unlike the item constructor, this passes the item straight on without a Nothing
			' check.
			SetValues(dataFormItem)
		End Sub

	End Class
End Namespace
