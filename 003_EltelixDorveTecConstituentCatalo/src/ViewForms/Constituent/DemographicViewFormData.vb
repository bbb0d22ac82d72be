' Holds a constituent's demographic view: a constituent type enum plus five free-text fields.
' Constructors and the SetValuesFromDataFormItem override all feed a DataFormItem into SetValues,
' which copies each field only when the item yields a value. DataFormInstanceID returns
' DemographicViewForm's SpecId so the data stays paired with its form.
Option Strict On
Option Explicit On
Option Infer Off

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System

Namespace ViewForms.Constituent
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class DemographicViewFormData
		Inherits ViewFormData
		
		Public Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' Constituent kinds by stored number. SetValues reads the field as a Byte and casts it
		''' here, so 3 gives Group.
		''' </summary>
		Public Enum CONSTITUENTTYPEVALUES
			
			Individual = 0
			
			Organization = 1
			
			Household = 2
			
			Group = 3
		End Enum 
		
		Private _CONSTITUENTTYPE As CONSTITUENTTYPEVALUES 
		
		Public Property CONSTITUENTTYPE() As CONSTITUENTTYPEVALUES
			Get
				Return _CONSTITUENTTYPE
			End Get
			Set
				_CONSTITUENTTYPE = value
			End Set
		End Property
		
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
		
		Private _TARGET As String 
		
		Public Property TARGET() As String
			Get
				Return _TARGET
			End Get
			Set
				_TARGET = value
			End Set
		End Property
		
		Private _INCOME As String 
		
		Public Property INCOME() As String
			Get
				Return _INCOME
			End Get
			Set
				_INCOME = value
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
		
		''' <summary>
		''' Reads the reply's DataFormItem when both the reply and the item are present; otherwise
		''' the instance keeps its defaults, with CONSTITUENTTYPE at Individual.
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
				Return DemographicViewForm.SpecId
			End Get
		End Property
		
		''' <summary>
		''' Copies fields by name, assigning each only when its lookup succeeds, so absent fields
		''' keep their prior values.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim lastApiValue As Object = Nothing
			Dim dataFormFieldValue As DataFormFieldValue = Nothing
			Dim availableFieldvalue As String = Nothing
			' The type arrives as a Byte, not an Integer, before the enum cast; a failed lookup
			' leaves CONSTITUENTTYPE unchanged.
			Dim availableEnumFieldValue As Byte = CType(0,Byte)
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTTYPE", availableEnumFieldValue) Then
				Me.CONSTITUENTTYPE = CType(availableEnumFieldValue,CONSTITUENTTYPEVALUES)
			End If
			' Each string buffer is reset to Nothing before its lookup, so a value never leaks
			' from the previous field.
			availableFieldvalue = Nothing
			If dfi.TryGetValueForPropertyAssignment("ETHNICITY", availableFieldvalue) Then
				Me.ETHNICITY = availableFieldvalue
			End If
			availableFieldvalue = Nothing
			If dfi.TryGetValueForPropertyAssignment("RELIGION", availableFieldvalue) Then
				Me.RELIGION = availableFieldvalue
			End If
			availableFieldvalue = Nothing
			If dfi.TryGetValueForPropertyAssignment("TARGET", availableFieldvalue) Then
				Me.TARGET = availableFieldvalue
			End If
			availableFieldvalue = Nothing
			If dfi.TryGetValueForPropertyAssignment("INCOME", availableFieldvalue) Then
				Me.INCOME = availableFieldvalue
			End If
			availableFieldvalue = Nothing
			If dfi.TryGetValueForPropertyAssignment("BIRTHPLACE", availableFieldvalue) Then
				Me.BIRTHPLACE = availableFieldvalue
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
