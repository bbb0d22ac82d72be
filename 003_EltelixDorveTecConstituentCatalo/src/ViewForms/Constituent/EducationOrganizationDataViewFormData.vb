' Holds an organization's industry and web address for its view form. Constructors and the
' SetValuesFromDataFormItem override pass a DataFormItem to SetValues, which assigns each field
' only when the item yields a value. DataFormInstanceID returns
' EducationOrganizationDataViewForm's SpecId.
Option Strict On
Option Explicit On
Option Infer Off

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System

Namespace ViewForms.Constituent
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class EducationOrganizationDataViewFormData
		Inherits ViewFormData
		
		Public Sub New()
			MyBase.New
		End Sub
		
		Private _INDUSTRY As String 
		
		Public Property INDUSTRY() As String
			Get
				Return _INDUSTRY
			End Get
			Set
				_INDUSTRY = value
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
		
		''' <summary>
		''' Skips loading when the reply or its DataFormItem is Nothing, leaving both properties
		''' Nothing.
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
				Return EducationOrganizationDataViewForm.SpecId
			End Get
		End Property
		
		''' <summary>
		''' Reads each field in turn, resetting the string buffer first so INDUSTRY's text cannot
		''' fall through to WEBADDRESS; a failed lookup leaves that property untouched.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim lastApiValue As Object = Nothing
			Dim dataFormFieldValue As DataFormFieldValue = Nothing
			Dim availableFieldvalue As String = Nothing
			availableFieldvalue = Nothing
			If dfi.TryGetValueForPropertyAssignment("INDUSTRY", availableFieldvalue) Then
				Me.INDUSTRY = availableFieldvalue
			End If
			availableFieldvalue = Nothing
			If dfi.TryGetValueForPropertyAssignment("WEBADDRESS", availableFieldvalue) Then
				Me.WEBADDRESS = availableFieldvalue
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
