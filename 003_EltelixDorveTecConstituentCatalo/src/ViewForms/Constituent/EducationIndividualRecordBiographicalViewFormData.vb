' Holds an individual's biographical view: names, gender text, birth and death dates, age,
' deceased flag, web address, marital status and job title. Every constructor and the
' SetValuesFromDataFormItem override funnel into SetValues. Plain text and Boolean fields go
' through TryGetValueForPropertyAssignment. Dates and age are read from the raw field value,
' because it may arrive either as text to parse or as an already typed object. DataFormInstanceID
' returns EducationIndividualRecordBiographicalViewForm's SpecId.
Option Strict On
Option Explicit On
Option Infer Off

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System

Namespace ViewForms.Constituent
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class EducationIndividualRecordBiographicalViewFormData
		Inherits ViewFormData
		
		Public Sub New()
			MyBase.New
		End Sub
		
		Private _NICKNAME As String 
		
		Public Property NICKNAME() As String
			Get
				Return _NICKNAME
			End Get
			Set
				_NICKNAME = value
			End Set
		End Property
		
		Private _MAIDENNAME As String 
		
		Public Property MAIDENNAME() As String
			Get
				Return _MAIDENNAME
			End Get
			Set
				_MAIDENNAME = value
			End Set
		End Property
		
		''' <summary>
		''' Gender here is display text, not an enum code.
		''' </summary>
		Private _GENDER As String 
		
		Public Property GENDER() As String
			Get
				Return _GENDER
			End Get
			Set
				_GENDER = value
			End Set
		End Property
		
		Private _BIRTHDATE As FuzzyDate 
		
		Public Property BIRTHDATE() As FuzzyDate
			Get
				Return _BIRTHDATE
			End Get
			Set
				_BIRTHDATE = value
			End Set
		End Property
		
		''' <summary>
		''' Nullable, so an age the item leaves out or sends as DBNull stays Nothing instead of 0.
		''' </summary>
		Private _AGE As System.Nullable(Of Integer) 
		
		Public Property AGE() As System.Nullable(Of Integer)
			Get
				Return _AGE
			End Get
			Set
				_AGE = value
			End Set
		End Property
		
		''' <summary>
		''' Nullable to keep "unknown" apart from False; it is set only when the lookup succeeds.
		''' </summary>
		Private _DECEASED As System.Nullable(Of Boolean) 
		
		Public Property DECEASED() As System.Nullable(Of Boolean)
			Get
				Return _DECEASED
			End Get
			Set
				_DECEASED = value
			End Set
		End Property
		
		Private _DECEASEDDATE As FuzzyDate 
		
		Public Property DECEASEDDATE() As FuzzyDate
			Get
				Return _DECEASEDDATE
			End Get
			Set
				_DECEASEDDATE = value
			End Set
		End Property
		
		Private _WEBADDRESS As String 
		
		Public Property WEBADDRESS() As String
			Get
				Return _WEBADDRESS
			End Get
			Set
				_WEBADDRESS = value
			End Set
		End Property
		
		Private _MARITALSTATUS As String 
		
		Public Property MARITALSTATUS() As String
			Get
				Return _MARITALSTATUS
			End Get
			Set
				_MARITALSTATUS = value
			End Set
		End Property
		
		Private _JOBTITLE As String 
		
		Public Property JOBTITLE() As String
			Get
				Return _JOBTITLE
			End Get
			Set
				_JOBTITLE = value
			End Set
		End Property
		
		''' <summary>
		''' Reads the reply's DataFormItem only when both the reply and the item exist; a missing
		''' reply leaves every field at its default.
		''' </summary>
		Public Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply)
			MyBase.New
			If (Not (reply) Is Nothing AndAlso Not (reply.DataFormItem) Is Nothing) Then
				SetValues(reply.DataFormItem)
			End If
		End Sub
		
		''' <summary>
		''' Builds the object from data form item XML text through SetValuesFromDataFormItem.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.New
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		Overrides Public ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return EducationIndividualRecordBiographicalViewForm.SpecId
			End Get
		End Property
		
		''' <summary>
		''' Copies fields in a fixed order. Every property is written only when its source yields a
		''' value, so a missing field on an existing instance keeps the old value.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim lastApiValue As Object = Nothing
			Dim dataFormFieldValue As DataFormFieldValue = Nothing
			Dim availableFieldvalue As String = Nothing
			' The Boolean buffer is reset to False before the DECEASED lookup, so it starts from
			' the same default whatever the earlier code left in it.
			Dim availableBooleanValue As Boolean = False
			availableFieldvalue = Nothing
			If dfi.TryGetValueForPropertyAssignment("NICKNAME", availableFieldvalue) Then
				Me.NICKNAME = availableFieldvalue
			End If
			availableFieldvalue = Nothing
			If dfi.TryGetValueForPropertyAssignment("MAIDENNAME", availableFieldvalue) Then
				Me.MAIDENNAME = availableFieldvalue
			End If
			availableFieldvalue = Nothing
			If dfi.TryGetValueForPropertyAssignment("GENDER", availableFieldvalue) Then
				Me.GENDER = availableFieldvalue
			End If
			lastApiValue = Nothing
			dataFormFieldValue = Nothing
			' The BIRTHDATE field is read raw. Nothing and DBNull both skip the assignment, text
			' is parsed by DataListStringValueToFuzzyDate, and any other value is cast directly to
			' FuzzyDate.
			If dfi.TryGetValue("BIRTHDATE", dataFormFieldValue) Then
				If (Not (dataFormFieldValue) Is Nothing) Then
					lastApiValue = dataFormFieldValue.Value
					If ((Not (lastApiValue) Is Nothing) _
								AndAlso (Not (lastApiValue) Is System.DBNull.Value)) Then
						If (TypeOf (lastApiValue) Is String) Then
							Me.BIRTHDATE = Eltelix.DorveTec.DataListUtility.DataListStringValueToFuzzyDate(CType(lastApiValue,String))
						Else
							Me.BIRTHDATE = CType(lastApiValue, FuzzyDate)
						End If
					End If
				End If
			End If
			lastApiValue = Nothing
			dataFormFieldValue = Nothing
			' AGE follows the same null and DBNull rule as the dates.
			If dfi.TryGetValue("AGE", dataFormFieldValue) Then
				If (Not (dataFormFieldValue) Is Nothing) Then
					lastApiValue = dataFormFieldValue.Value
					If ((Not (lastApiValue) Is Nothing) _
								AndAlso (Not (lastApiValue) Is System.DBNull.Value)) Then
						' Text is converted by DataListStringValueToInt; any other object is cast
						' to Nullable(Of Integer), so a boxed 42 yields 42.
						If (TypeOf (lastApiValue) Is String) Then
							Me.AGE = Eltelix.DorveTec.DataListUtility.DataListStringValueToInt(CType(lastApiValue,String))
						Else
							Me.AGE = CType(lastApiValue, System.Nullable(Of Integer))
						End If
					End If
				End If
			End If
			' A successful read is widened into the Nullable property, so a supplied False is kept
			' as False rather than Nothing.
			availableBooleanValue = False
			If dfi.TryGetValueForPropertyAssignment("DECEASED", availableBooleanValue) Then
				Me.DECEASED = availableBooleanValue
			End If
			lastApiValue = Nothing
			dataFormFieldValue = Nothing
			' DECEASEDDATE uses the same text-or-typed handling as BIRTHDATE.
			If dfi.TryGetValue("DECEASEDDATE", dataFormFieldValue) Then
				If (Not (dataFormFieldValue) Is Nothing) Then
					lastApiValue = dataFormFieldValue.Value
					If ((Not (lastApiValue) Is Nothing) _
								AndAlso (Not (lastApiValue) Is System.DBNull.Value)) Then
						If (TypeOf (lastApiValue) Is String) Then
							Me.DECEASEDDATE = Eltelix.DorveTec.DataListUtility.DataListStringValueToFuzzyDate(CType(lastApiValue,String))
						Else
							Me.DECEASEDDATE = CType(lastApiValue, FuzzyDate)
						End If
					End If
				End If
			End If
			availableFieldvalue = Nothing
			If dfi.TryGetValueForPropertyAssignment("WEBADDRESS", availableFieldvalue) Then
				Me.WEBADDRESS = availableFieldvalue
			End If
			availableFieldvalue = Nothing
			If dfi.TryGetValueForPropertyAssignment("MARITALSTATUS", availableFieldvalue) Then
				Me.MARITALSTATUS = availableFieldvalue
			End If
			availableFieldvalue = Nothing
			If dfi.TryGetValueForPropertyAssignment("JOBTITLE", availableFieldvalue) Then
				Me.JOBTITLE = availableFieldvalue
			End If
		End Sub
		
		''' <summary>
		''' Routes the base-class hook to SetValues.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub
		
	End Class 
	
End Namespace
