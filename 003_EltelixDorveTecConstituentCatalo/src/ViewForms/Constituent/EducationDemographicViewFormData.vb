' Holds the education-specific demographic view: five text fields and a nullable Hispanic/Latino
' flag. Every loading path ends in SetValues, which reads each field by name and assigns it only
' when the DataFormItem yields a value. DataFormInstanceID returns EducationDemographicViewForm's
' SpecId, which pairs this data with the form whose LoadData produces it.
Option Strict On
Option Explicit On
Option Infer Off

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System

Namespace ViewForms.Constituent
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class EducationDemographicViewFormData
		Inherits ViewFormData
		
		Public Sub New()
			MyBase.New
		End Sub
		
		Private _ETHNICITY As String 
		
		Public Property ETHNICITY() As String
			Get
				Return _ETHNICITY
			End Get
			Set
				_ETHNICITY = value
			End Set
		End Property
		
		Private _RELIGION As String 
		
		Public Property RELIGION() As String
			Get
				Return _RELIGION
			End Get
			Set
				_RELIGION = value
			End Set
		End Property
		
		Private _BIRTHPLACE As String 
		
		Public Property BIRTHPLACE() As String
			Get
				Return _BIRTHPLACE
			End Get
			Set
				_BIRTHPLACE = value
			End Set
		End Property
		
		Private _DENOMINATION As String 
		
		Public Property DENOMINATION() As String
			Get
				Return _DENOMINATION
			End Get
			Set
				_DENOMINATION = value
			End Set
		End Property
		
		Private _CHURCHAFFILIATION As String 
		
		Public Property CHURCHAFFILIATION() As String
			Get
				Return _CHURCHAFFILIATION
			End Get
			Set
				_CHURCHAFFILIATION = value
			End Set
		End Property
		
		''' <summary>
		''' Nullable, so "not supplied" (Nothing) stays distinct from an explicit False.
		''' </summary>
		Private _ISHISPANICLATINO As System.Nullable(Of Boolean) 
		
		Public Property ISHISPANICLATINO() As System.Nullable(Of Boolean)
			Get
				Return _ISHISPANICLATINO
			End Get
			Set
				_ISHISPANICLATINO = value
			End Set
		End Property
		
		''' <summary>
		''' Reads the reply's DataFormItem only when both the reply and the item are non-null;
		''' otherwise every field stays at its default.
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
				Return EducationDemographicViewForm.SpecId
			End Get
		End Property
		
		''' <summary>
		''' Copies fields in a fixed order. A failed lookup skips that property, so an existing
		''' value survives a reload that lacks the field.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim lastApiValue As Object = Nothing
			Dim dataFormFieldValue As DataFormFieldValue = Nothing
			Dim availableFieldvalue As String = Nothing
			' Each string buffer is reset to Nothing before its lookup, so one field's text cannot
			' be assigned to another.
			availableFieldvalue = Nothing
			If dfi.TryGetValueForPropertyAssignment("ETHNICITY", availableFieldvalue) Then
				Me.ETHNICITY = availableFieldvalue
			End If
			availableFieldvalue = Nothing
			If dfi.TryGetValueForPropertyAssignment("RELIGION", availableFieldvalue) Then
				Me.RELIGION = availableFieldvalue
			End If
			availableFieldvalue = Nothing
			If dfi.TryGetValueForPropertyAssignment("BIRTHPLACE", availableFieldvalue) Then
				Me.BIRTHPLACE = availableFieldvalue
			End If
			availableFieldvalue = Nothing
			If dfi.TryGetValueForPropertyAssignment("DENOMINATION", availableFieldvalue) Then
				Me.DENOMINATION = availableFieldvalue
			End If
			availableFieldvalue = Nothing
			If dfi.TryGetValueForPropertyAssignment("CHURCHAFFILIATION", availableFieldvalue) Then
				Me.CHURCHAFFILIATION = availableFieldvalue
			End If
			' The Boolean is read into a plain buffer and, on success, widened into the Nullable
			' property. A successful read of False therefore sets the flag to False, not Nothing.
			Dim availableBooleanValue As Boolean = False
			If dfi.TryGetValueForPropertyAssignment("ISHISPANICLATINO", availableBooleanValue) Then
				Me.ISHISPANICLATINO = availableBooleanValue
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
