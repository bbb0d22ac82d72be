' Loads the export process view form for a record and returns its values as an
' ExportProcessViewFormData. ExportProcessViewForm builds a DataFormLoadRequest for its fixed spec
' ID, sets RecordID, and hands the request to DataFormServices.GetFormData. The data class fills
' its query, name, description and two nullable Guid properties from the returned DataFormItem.
' Any field the item lacks leaves its property at Nothing, and the data class reports the same
' spec ID through DataFormInstanceID.
Option Strict On
Option Explicit On
Option Infer On

Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms


Namespace ViewForms.ExportProcess
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ExportProcessViewForm
		''' <summary>
		''' Spec identifier shared by the loader's requests and the data class's DataFormInstanceID.
		''' </summary>
		Private Shared ReadOnly _specId As System.Guid = New System.Guid("{F6B3AB92-5EFA-45C3-B931-22979269A9A0}")
		
		Private Sub New()
			MyBase.New
		End Sub
		
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property
		
		''' <summary>
		''' Lets callers adjust a request for this spec before passing it to the request overload of
		''' LoadData.
		''' </summary>
		Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		''' <summary>
		''' Checks the record ID, builds the request for this spec, sets RecordID and delegates to
		''' the request overload.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As ExportProcessViewFormData
			DataFormServices.ValidateRecordId(recordId)
			Dim request As DataFormLoadRequest = CreateRequest(provider)
			request.RecordID = recordId
			Return LoadData(provider, request)
		End Function
		
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ExportProcessViewFormData
			Return DataFormServices.GetFormData(Of ExportProcessViewFormData)(provider, request)
		End Function
	End Class
	
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ExportProcessViewFormData
		Inherits ViewFormData
		Public Property QUERYNAME() As String
		
		Public Property QUERYTYPE() As String
		
		Public Property NAME() As String
		
		Public Property DESCRIPTION() As String
		
		Public Property BUSINESSPROCESSCATALOGID() As System.Nullable(Of System.Guid)
		
		Public Property PARAMETERSID() As System.Nullable(Of System.Guid)
		
		Public Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' If the reply or its DataFormItem is Nothing, all six properties stay Nothing.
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
				Return ExportProcessViewForm.SpecId
			End Get
		End Property
		
		''' <summary>
		''' Copies each field by name only when TryGetValueForPropertyAssignment returns True. The
		''' temps are reset before each lookup, so one field's value is not the starting point for
		''' the next.
		''' </summary>
		Friend Overloads Sub SetValues(ByVal dfi As DataFormItem)
			' Setup temp variables used later on
			Dim tempValue As Object = Nothing
			Dim tempField As DataFormFieldValue = Nothing
			Dim tempBoolNoTime As Boolean
			Dim tempDateTimeNoTime As Nullable(Of Date)
			Dim tempGuid As System.Guid = System.Guid.Empty
			Dim tempString As String = Nothing
			
			tempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("QUERYNAME", tempString) Then
				QUERYNAME = tempString
			End If
			
			tempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("QUERYTYPE", tempString) Then
				QUERYTYPE = tempString
			End If
			
			tempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("NAME", tempString) Then
				NAME = tempString
			End If
			
			tempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", tempString) Then
				DESCRIPTION = tempString
			End If
			
			' A found Guid is wrapped into the nullable property; an absent one keeps the property
			' at Nothing.
			tempGuid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("BUSINESSPROCESSCATALOGID", tempGuid) Then
				BUSINESSPROCESSCATALOGID = tempGuid
			End If
			
			tempGuid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PARAMETERSID", tempGuid) Then
				PARAMETERSID = tempGuid
			End If
			
		End Sub
		
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			SetValues(dataFormItem)
		End Sub
	End Class
	
End Namespace
