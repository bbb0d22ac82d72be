' Holds the settings of the automatic duplicate-match configuration form as typed properties and
' converts them to and from the data form item used to load and save that form. Values come in
' through the constructors or SetValuesFromDataFormItem, which route into SetValues; SetValues
' copies each named field from the item only when it is present. ToDataFormItem goes the other way
' through BuildDataFormItemForSave, which builds a fresh item from the current properties. Most
' settings are three-state Boolean flags, while the postcode count and the overall threshold are
' Integer-backed enumerations. The key strings in SetValues and BuildDataFormItemForSave must
' match each other and the form's field names, or a value will not survive a load and save.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.ConstituentDuplicateSearchSettings

	''' <summary>
	''' Represents a set of form values to use when loading.
	''' </summary>
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class AutoMatchConfigurationEditDataFormData
		Inherits Eltelix.DorveTec.WebAPI.EditFormData


		Private _TRANSACTIONTYPE As String
		''' <summary>
		''' A flag that is Nothing was never set or was absent from the loaded item, which is
		''' distinct from False; BuildDataFormItemForSave passes it on as Nothing, because a
		''' Nullable with no value boxes to a null Object.
		''' </summary>
		Private _EMAIL As Nullable(Of Boolean)
		Private _LASTNAMEORORG As Nullable(Of Boolean)
		Private _FIRSTNAME As Nullable(Of Boolean)
		Private _MAIDENNAME As Nullable(Of Boolean)
		Private _MIDDLENAME As Nullable(Of Boolean)
		Private _ADDRESS As Nullable(Of Boolean)
		Private _CITY As Nullable(Of Boolean)
		Private _COUNTRY As Nullable(Of Boolean)
		Private _COUNTY As Nullable(Of Boolean)
		Private _STATE As Nullable(Of Boolean)
		Private _ZIP As Nullable(Of Boolean)
		Private _ANYPHONE As Nullable(Of Boolean)
		Private _BIRTHDATE As Nullable(Of Boolean)
		Private _GENDER As Nullable(Of Boolean)
		Private _LOOKUP_ID As Nullable(Of Boolean)
		Private _INACTIVE As Nullable(Of Boolean)
		Private _DECEASED As Nullable(Of Boolean)
		''' <summary>
		''' Backed by Integer with members 1 to 9; a new instance holds 0, which matches no member,
		''' until a value is loaded or assigned.
		''' </summary>
		Private _LEFTPOSTCODECOUNT As LEFTPOSTCODECOUNTVALUES
		''' <summary>
		''' Members are 70, 80, 90 and 100; like the postcode count, a new instance starts at 0
		''' until it is loaded or set.
		''' </summary>
		Private _OVERALLMATCHTHRESHOLD As OVERALLMATCHTHRESHOLDVALUES
		Private _TITLE As Nullable(Of Boolean)
		Private _INCLUDENICKNAME As Nullable(Of Boolean)
		Private _INCLUDEALIAS As Nullable(Of Boolean)

		Public Sub New()
			' Leaves the record ID as Nothing, so the instance starts with every flag and
			' TRANSACTIONTYPE Nothing and both enumerations at 0.
			MyBase.New(DirectCast(Nothing, String))
		End Sub

		Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
			' The record ID is read from request before anything else, so request must not be
			' Nothing even when reply is; values are copied only when the reply carries a
			' DataFormItem.
			MyBase.New(DirectCast(request.RecordID, String))

			If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then

					SetValues(reply.DataFormItem)

			End If
		End Sub

		''' <summary>
		''' Create a DataFormData class based on an existing DataFormItem.
		''' </summary>
		Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			' A Nothing item leaves every property at its default instead of failing inside
			' SetValues, which reads from dfi without checking it.
			If dfi IsNot Nothing Then
				SetValues(dfi)
			End If
		End Sub

		''' <summary>
		''' Create a DataFormData class based on an existing DataFormItem represented as xml.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			' Calls the inherited string overload; the DataFormItem overload overridden at the end
			' of this class is what sends item values into SetValues.
			SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		Public Property TRANSACTIONTYPE() As String
			Get
				Return _TRANSACTIONTYPE
			End Get
			Set(ByVal value As String)
				_TRANSACTIONTYPE = value
			End Set
		End Property

		Public Property EMAIL() As Nullable(Of Boolean)
			Get
				Return _EMAIL
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				_EMAIL = value
			End Set
		End Property

		Public Property LASTNAMEORORG() As Nullable(Of Boolean)
			Get
				Return _LASTNAMEORORG
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				_LASTNAMEORORG = value
			End Set
		End Property

		Public Property FIRSTNAME() As Nullable(Of Boolean)
			Get
				Return _FIRSTNAME
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				_FIRSTNAME = value
			End Set
		End Property

		Public Property MAIDENNAME() As Nullable(Of Boolean)
			Get
				Return _MAIDENNAME
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				_MAIDENNAME = value
			End Set
		End Property

		Public Property MIDDLENAME() As Nullable(Of Boolean)
			Get
				Return _MIDDLENAME
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				_MIDDLENAME = value
			End Set
		End Property

		Public Property ADDRESS() As Nullable(Of Boolean)
			Get
				Return _ADDRESS
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				_ADDRESS = value
			End Set
		End Property

		Public Property CITY() As Nullable(Of Boolean)
			Get
				Return _CITY
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				_CITY = value
			End Set
		End Property

		Public Property COUNTRY() As Nullable(Of Boolean)
			Get
				Return _COUNTRY
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				_COUNTRY = value
			End Set
		End Property

		Public Property COUNTY() As Nullable(Of Boolean)
			Get
				Return _COUNTY
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				_COUNTY = value
			End Set
		End Property

		Public Property STATE() As Nullable(Of Boolean)
			Get
				Return _STATE
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				_STATE = value
			End Set
		End Property

		Public Property ZIP() As Nullable(Of Boolean)
			Get
				Return _ZIP
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				_ZIP = value
			End Set
		End Property

		Public Property ANYPHONE() As Nullable(Of Boolean)
			Get
				Return _ANYPHONE
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				_ANYPHONE = value
			End Set
		End Property

		Public Property BIRTHDATE() As Nullable(Of Boolean)
			Get
				Return _BIRTHDATE
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				_BIRTHDATE = value
			End Set
		End Property

		Public Property GENDER() As Nullable(Of Boolean)
			Get
				Return _GENDER
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				_GENDER = value
			End Set
		End Property

		Public Property LOOKUP_ID() As Nullable(Of Boolean)
			Get
				Return _LOOKUP_ID
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				_LOOKUP_ID = value
			End Set
		End Property

		Public Property INACTIVE() As Nullable(Of Boolean)
			Get
				Return _INACTIVE
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				_INACTIVE = value
			End Set
		End Property

		Public Property DECEASED() As Nullable(Of Boolean)
			Get
				Return _DECEASED
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				_DECEASED = value
			End Set
		End Property

		Public Property LEFTPOSTCODECOUNT() As LEFTPOSTCODECOUNTVALUES
			Get
				Return _LEFTPOSTCODECOUNT
			End Get
			Set(ByVal value As LEFTPOSTCODECOUNTVALUES)
				_LEFTPOSTCODECOUNT = value
			End Set
		End Property

		Public Property OVERALLMATCHTHRESHOLD() As OVERALLMATCHTHRESHOLDVALUES
			Get
				Return _OVERALLMATCHTHRESHOLD
			End Get
			Set(ByVal value As OVERALLMATCHTHRESHOLDVALUES)
				_OVERALLMATCHTHRESHOLD = value
			End Set
		End Property

		Public Property TITLE() As Nullable(Of Boolean)
			Get
				Return _TITLE
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				_TITLE = value
			End Set
		End Property

		Public Property INCLUDENICKNAME() As Nullable(Of Boolean)
			Get
				Return _INCLUDENICKNAME
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				_INCLUDENICKNAME = value
			End Set
		End Property

		Public Property INCLUDEALIAS() As Nullable(Of Boolean)
			Get
				Return _INCLUDEALIAS
			End Get
			Set(ByVal value As Nullable(Of Boolean))
				_INCLUDEALIAS = value
			End Set
		End Property

		''' <summary>
		''' Returns the SpecId of AutoMatchConfigurationEditDataForm, which identifies the form
		''' definition these values belong to.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return AutoMatchConfigurationEditDataForm.SpecId
			End Get
		End Property

		''' <summary>
		''' A new item is built on every call, so later edits to a returned item do not flow back
		''' into these properties.
		''' </summary>
		Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Return BuildDataFormItemForSave()
		End Function

		''' <summary>
		''' When a field's lookup fails, its property is left untouched, so calling this on an
		''' instance that already has values merges into them rather than resetting them; dfi must
		''' not be Nothing.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)

			Dim objValue As Object = Nothing
			Dim dfFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing

			Dim tempTRANSACTIONTYPE As String = Nothing
			If dfi.TryGetValueForPropertyAssignment("TRANSACTIONTYPE", tempTRANSACTIONTYPE) Then
				Me.TRANSACTIONTYPE = tempTRANSACTIONTYPE
			End If

			' The False initial value is never stored by itself: the property is assigned only
			' when the lookup succeeds, so a missing EMAIL stays Nothing rather than becoming
			' False. Every Boolean block below works the same way.
			Dim tempEMAIL As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("EMAIL", tempEMAIL) Then
				Me.EMAIL = tempEMAIL
			End If

			Dim tempLASTNAMEORORG As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("LASTNAMEORORG", tempLASTNAMEORORG) Then
				Me.LASTNAMEORORG = tempLASTNAMEORORG
			End If

			Dim tempFIRSTNAME As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("FIRSTNAME", tempFIRSTNAME) Then
				Me.FIRSTNAME = tempFIRSTNAME
			End If

			Dim tempMAIDENNAME As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("MAIDENNAME", tempMAIDENNAME) Then
				Me.MAIDENNAME = tempMAIDENNAME
			End If

			Dim tempMIDDLENAME As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("MIDDLENAME", tempMIDDLENAME) Then
				Me.MIDDLENAME = tempMIDDLENAME
			End If

			Dim tempADDRESS As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("ADDRESS", tempADDRESS) Then
				Me.ADDRESS = tempADDRESS
			End If

			Dim tempCITY As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("CITY", tempCITY) Then
				Me.CITY = tempCITY
			End If

			Dim tempCOUNTRY As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("COUNTRY", tempCOUNTRY) Then
				Me.COUNTRY = tempCOUNTRY
			End If

			Dim tempCOUNTY As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("COUNTY", tempCOUNTY) Then
				Me.COUNTY = tempCOUNTY
			End If

			Dim tempSTATE As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("STATE", tempSTATE) Then
				Me.STATE = tempSTATE
			End If

			Dim tempZIP As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("ZIP", tempZIP) Then
				Me.ZIP = tempZIP
			End If

			Dim tempANYPHONE As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("ANYPHONE", tempANYPHONE) Then
				Me.ANYPHONE = tempANYPHONE
			End If

			Dim tempBIRTHDATE As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("BIRTHDATE", tempBIRTHDATE) Then
				Me.BIRTHDATE = tempBIRTHDATE
			End If

			Dim tempGENDER As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("GENDER", tempGENDER) Then
				Me.GENDER = tempGENDER
			End If

			Dim tempLOOKUP_ID As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("LOOKUP_ID", tempLOOKUP_ID) Then
				Me.LOOKUP_ID = tempLOOKUP_ID
			End If

			Dim tempINACTIVE As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("INACTIVE", tempINACTIVE) Then
				Me.INACTIVE = tempINACTIVE
			End If

			Dim tempDECEASED As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("DECEASED", tempDECEASED) Then
				Me.DECEASED = tempDECEASED
			End If

			' The value is read as a Byte and cast to the enumeration without a range check, so a
			' stored 3 becomes _3 and a byte such as 12 is kept as an unnamed value.
			Dim pickValleftPostCodeCount As Byte = 0
			If dfi.TryGetValueForPropertyAssignment("LEFTPOSTCODECOUNT", pickValleftPostCodeCount) Then
				Me.LEFTPOSTCODECOUNT = CType(pickValleftPostCodeCount, LEFTPOSTCODECOUNTVALUES)
			End If

			objValue = Nothing
			dfFieldValue = Nothing
			' Unlike the other fields, the threshold is read as a raw field value so that both
			' string and non-string forms can be handled; a Nothing or DBNull value leaves the
			' property unchanged.
			If dfi.TryGetValue("OVERALLMATCHTHRESHOLD", dfFieldValue) Then
				If dfFieldValue IsNot Nothing Then
					objValue = dfFieldValue.Value
					If objValue IsNot Nothing AndAlso objValue IsNot DBNull.Value Then
						If TypeOf objValue Is String Then
								' A string value is first turned into a number by
								' DataListUtility.DataListStringValueToInt and then cast to the
								' enumeration.
								Me.OVERALLMATCHTHRESHOLD = CType(DataListUtility.DataListStringValueToInt(CType(objValue, String)), OVERALLMATCHTHRESHOLDVALUES)
						Else
							' A non-string value is converted directly: a boxed 80 becomes Medium
							' and 100 becomes Exact, while a number with no member is kept
							' unnamed.
							Me.OVERALLMATCHTHRESHOLD = CType(objValue, OVERALLMATCHTHRESHOLDVALUES)
						End If
					End If
				End If
			End If

			Dim tempTITLE As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("TITLE", tempTITLE) Then
				Me.TITLE = tempTITLE
			End If

			Dim tempINCLUDENICKNAME As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("INCLUDENICKNAME", tempINCLUDENICKNAME) Then
				Me.INCLUDENICKNAME = tempINCLUDENICKNAME
			End If

			Dim tempINCLUDEALIAS As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("INCLUDEALIAS", tempINCLUDEALIAS) Then
				Me.INCLUDEALIAS = tempINCLUDEALIAS
			End If

		End Sub

		''' <summary>
		''' Starts from an empty item and adds every property under the same key SetValues reads, in
		''' the same order; objValue is an Object, so each Nullable or enumeration value is boxed
		''' before it is passed on.
		''' </summary>
		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
			Dim objValue As Object = Nothing

			objValue = Me.TRANSACTIONTYPE
			dfi.SetValueIfNotNull("TRANSACTIONTYPE", objValue)

			objValue = Me.EMAIL
			dfi.SetValueIfNotNull("EMAIL", objValue)

			objValue = Me.LASTNAMEORORG
			dfi.SetValueIfNotNull("LASTNAMEORORG", objValue)

			objValue = Me.FIRSTNAME
			dfi.SetValueIfNotNull("FIRSTNAME", objValue)

			objValue = Me.MAIDENNAME
			dfi.SetValueIfNotNull("MAIDENNAME", objValue)

			objValue = Me.MIDDLENAME
			dfi.SetValueIfNotNull("MIDDLENAME", objValue)

			objValue = Me.ADDRESS
			dfi.SetValueIfNotNull("ADDRESS", objValue)

			objValue = Me.CITY
			dfi.SetValueIfNotNull("CITY", objValue)

			objValue = Me.COUNTRY
			dfi.SetValueIfNotNull("COUNTRY", objValue)

			objValue = Me.COUNTY
			dfi.SetValueIfNotNull("COUNTY", objValue)

			objValue = Me.STATE
			dfi.SetValueIfNotNull("STATE", objValue)

			objValue = Me.ZIP
			dfi.SetValueIfNotNull("ZIP", objValue)

			objValue = Me.ANYPHONE
			dfi.SetValueIfNotNull("ANYPHONE", objValue)

			objValue = Me.BIRTHDATE
			dfi.SetValueIfNotNull("BIRTHDATE", objValue)

			objValue = Me.GENDER
			dfi.SetValueIfNotNull("GENDER", objValue)

			objValue = Me.LOOKUP_ID
			dfi.SetValueIfNotNull("LOOKUP_ID", objValue)

			objValue = Me.INACTIVE
			dfi.SetValueIfNotNull("INACTIVE", objValue)

			objValue = Me.DECEASED
			dfi.SetValueIfNotNull("DECEASED", objValue)

			' The enumerations can never be Nothing, so their current number is always handed
			' over, including the 0 of an instance that was never loaded.
			objValue = Me.LEFTPOSTCODECOUNT
			dfi.SetValueIfNotNull("LEFTPOSTCODECOUNT", objValue)

			objValue = Me.OVERALLMATCHTHRESHOLD
			dfi.SetValueIfNotNull("OVERALLMATCHTHRESHOLD", objValue)

			objValue = Me.TITLE
			dfi.SetValueIfNotNull("TITLE", objValue)

			objValue = Me.INCLUDENICKNAME
			dfi.SetValueIfNotNull("INCLUDENICKNAME", objValue)

			objValue = Me.INCLUDEALIAS
			dfi.SetValueIfNotNull("INCLUDEALIAS", objValue)

			Return dfi
		End Function


		''' <summary>
		''' Each member name starts with an underscore because the bare numbers 1 to 9 are not valid
		''' identifiers.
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
		''' SetValues casts stored numbers straight onto these members, so a stored field must hold
		''' 70, 80, 90 or 100 to give a named result.
		''' </summary>
		Public Enum OVERALLMATCHTHRESHOLDVALUES As Integer
			Low = 70
			Medium = 80
			High = 90
			[Exact] = 100
		End Enum


		''' <summary>
		''' Sends item-based loads requested through the base class into SetValues.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			SetValues(dataFormItem)
		End Sub
	End Class

End Namespace
