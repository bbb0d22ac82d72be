' Loads the export definition info view form and exposes its single result, ISCOLUMNHEADERTOOLONG.
' ExportDefinitionInfoViewDataForm builds a request for its spec ID, sets the record ID, and gets
' a typed ExportDefinitionInfoViewDataFormData back from DataFormServices. The data class reads
' the one field from the DataFormItem and reports the same spec ID through DataFormInstanceID.
Option Strict On
Option Explicit On
Option Infer On

Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms


Namespace ViewForms.ExportDefinition
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ExportDefinitionInfoViewDataForm
		Private Shared ReadOnly _specId As System.Guid = New System.Guid("{2617CD89-0FED-47AD-A5C2-36501FCE0ACB}")
		
		Private Sub New()
			MyBase.New
		End Sub
		
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property
		
		Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		''' <summary>
		''' The record ID is checked before the request is built; the request overload then performs
		''' the load.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As ExportDefinitionInfoViewDataFormData
			DataFormServices.ValidateRecordId(recordId)
			Dim request As DataFormLoadRequest = CreateRequest(provider)
			request.RecordID = recordId
			Return LoadData(provider, request)
		End Function
		
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ExportDefinitionInfoViewDataFormData
			Return DataFormServices.GetFormData(Of ExportDefinitionInfoViewDataFormData)(provider, request)
		End Function
	End Class
	
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ExportDefinitionInfoViewDataFormData
		Inherits ViewFormData
		''' <summary>
		''' Nothing means the form returned no such field; otherwise it holds the field's True or
		''' False.
		''' </summary>
		Public Property ISCOLUMNHEADERTOOLONG() As System.Nullable(Of Boolean)
		
		Public Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' A missing reply or DataFormItem leaves ISCOLUMNHEADERTOOLONG at Nothing.
		''' </summary>
		Public Sub New(ByVal reply As DataFormLoadReply)
			If ((Not (reply) Is Nothing)  _
						AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
				Me.SetValues(reply.DataFormItem)
			End If
		End Sub
		
		Public Sub New(ByVal dataFormItemXml As String)
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return ExportDefinitionInfoViewDataForm.SpecId
			End Get
		End Property
		
		''' <summary>
		''' The Boolean temp is set to False before the lookup and copied only when the field is
		''' found.
		''' </summary>
		Friend Overloads Sub SetValues(ByVal dfi As DataFormItem)
			' Setup temp variables used later on
			Dim tempValue As Object = Nothing
			Dim tempField As DataFormFieldValue = Nothing
			Dim tempBoolNoTime As Boolean
			
			tempBoolNoTime = False
			If dfi.TryGetValueForPropertyAssignment("ISCOLUMNHEADERTOOLONG", tempBoolNoTime) Then
				ISCOLUMNHEADERTOOLONG = tempBoolNoTime
			End If
			
		End Sub
		
		''' <summary>
		''' Every loading path ends here and then in SetValues.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			SetValues(dataFormItem)
		End Sub
	End Class
	
End Namespace
