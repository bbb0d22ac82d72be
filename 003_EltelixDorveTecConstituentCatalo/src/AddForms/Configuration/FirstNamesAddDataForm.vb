' Carries a first name and a gender code for a configuration add form, converting between typed
' properties and a DataFormItem in both directions. FirstNamesAddDataForm creates a load request
' for the form's spec ID with no context record. It passes that request to
' DataFormServices.GetFormData, which yields a FirstNamesAddDataFormData filled through SetValues.
' ToDataFormItem goes the other way for saving, and DataFormInstanceID returns the same spec ID,
' so both classes stay tied to one form.
Option Strict On
Option Explicit On
Imports System
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Xml
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPIHelper
Imports System.Xml.Serialization
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace AddForms.Configuration
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class FirstNamesAddDataFormData
		Inherits AddFormData
		
		Private _FIRSTNAME As String
		
		''' <summary>
		''' Starts at Unknown (0), so a new instance, or a load that lacks GENDERCODE, reports
		''' Unknown rather than an unnamed value.
		''' </summary>
		Private _GENDERCODE As FirstNamesAddDataFormData.GENDERCODEVALUES = GENDERCODEVALUES.Unknown
		
		Public Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' The data item is read only when both the reply and its DataFormItem exist; otherwise the
		''' defaults remain.
		''' </summary>
		Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
			MyBase.New
			If ((Not (reply) Is Nothing)  _
						AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
				Me.SetValues(reply.DataFormItem)
			End If
		End Sub
		
		Public Sub New(ByVal dfi As DataForms.DataFormItem)
			MyBase.New
			Me.SetValues(dfi)
		End Sub
		
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.New
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		Public Property FIRSTNAME As String
			Get
				Return Me._FIRSTNAME
			End Get
			Set
				Me._FIRSTNAME = value
			End Set
		End Property
		
		Public Property GENDERCODE As FirstNamesAddDataFormData.GENDERCODEVALUES
			Get
				Return Me._GENDERCODE
			End Get
			Set
				Me._GENDERCODE = value
			End Set
		End Property
		
		Public Overrides ReadOnly Property DataFormInstanceID As Guid
			Get
				Return FirstNamesAddDataForm.SpecId
			End Get
		End Property
		
		Public Overrides Function ToDataFormItem() As DataForms.DataFormItem
			Return Me.BuildDataFormItemForSave
		End Function
		
		''' <summary>
		''' Each field is copied only when its lookup succeeds; a missing field keeps whatever the
		''' property already held.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataForms.DataFormItem)
			If (dfi Is Nothing) Then
				Return
			End If
			Dim value As Object = Nothing
			Dim dff As DataForms.DataFormFieldValue = Nothing
			Dim dffValueAsString As String = Nothing
			dffValueAsString = Nothing
			If dfi.TryGetValueForPropertyAssignment("FIRSTNAME", dffValueAsString) Then
				Me.FIRSTNAME = dffValueAsString
			End If
			' GENDERCODE is read as a Byte and cast to the enum without a range check. A stored 2
			' becomes Female, while 7 becomes an enum value with no named member, which
			' FirstNamesAddDataFormCodes.GENDERCODEVALUES_GetDescription turns into String.Empty.
			Dim valGENDERCODE As Byte = 0
			If dfi.TryGetValueForPropertyAssignment("GENDERCODE", valGENDERCODE) Then
				Me.GENDERCODE = CType(valGENDERCODE,FirstNamesAddDataFormData.GENDERCODEVALUES)
			End If
		End Sub
		
		Private Function BuildDataFormItemForSave() As DataForms.DataFormItem
			Dim value As Object = Nothing
			Dim dfi = New DataForms.DataFormItem
			value = Me.FIRSTNAME
			dfi.SetValueIfNotNull("FIRSTNAME", value)
			' The enum is boxed as GENDERCODEVALUES, not as Byte, and is never Nothing, so even
			' Unknown is handed over as a value.
			value = Me.GENDERCODE
			dfi.SetValueIfNotNull("GENDERCODE", value)
			Return dfi
		End Function
		
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataForms.DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub
		
		''' <summary>
		''' Numeric values mirror the Byte stored for GENDERCODE. The description list in
		''' FirstNamesAddDataFormCodes uses the same order, so indexes 0, 1 and 2 match Unknown,
		''' Male and Female.
		''' </summary>
		Public Enum GENDERCODEVALUES
			
			Unknown = 0
			
			Male = 1
			
			Female = 2
		End Enum
	End Class
	
	''' <summary>
	'''  Metal generated service proxy wrapper class for FirstNamesAddDataForm WebDataForm spec
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class FirstNamesAddDataForm
		
		Private Shared ReadOnly _specId As System.Guid = New System.Guid("2e36ff6c-b847-410a-88bb-11537e36494a")
		
		Private Sub New()
			MyBase.New
		End Sub
		
		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return FirstNamesAddDataForm._specId
			End Get
		End Property
		
		Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, FirstNamesAddDataForm._specId)
		End Function
		
		''' <summary>
		''' Builds a request with no context record and loads through the request overload.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As FirstNamesAddDataFormData
			Dim req = FirstNamesAddDataForm.CreateLoadRequest(provider)
			
			Return FirstNamesAddDataForm.LoadData(provider, req)
		End Function
		
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As FirstNamesAddDataFormData
			Return DataFormServices.GetFormData(Of FirstNamesAddDataFormData)(provider, request)
		End Function
	End Class
End Namespace
