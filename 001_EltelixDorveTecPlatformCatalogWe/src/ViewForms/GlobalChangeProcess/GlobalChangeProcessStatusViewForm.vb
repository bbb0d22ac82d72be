' Loads the global change process status view form for a record and exposes its name and two
' nullable Guid identifiers. GlobalChangeProcessStatusViewForm validates the record ID, creates a
' request for its fixed spec ID and sets RecordID. It then gets a typed
' GlobalChangeProcessStatusViewFormData from DataFormServices.GetFormData. The data class copies
' the fields it finds in the DataFormItem and leaves Nothing for the rest.
Option Strict On
Option Explicit On
Option Infer On

Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms


Namespace ViewForms.GlobalChangeProcess
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class GlobalChangeProcessStatusViewForm
		''' <summary>
		''' Spec ID sent with every request built here and returned by the data class as
		''' DataFormInstanceID.
		''' </summary>
		Private Shared ReadOnly _specId As System.Guid = New System.Guid("{542B2818-9F54-4658-B8A1-0A1DDADEA110}")
		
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
		''' Validation comes first, so RecordID is set on a request only after the ID has been
		''' checked.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As GlobalChangeProcessStatusViewFormData
			DataFormServices.ValidateRecordId(recordId)
			Dim request As DataFormLoadRequest = CreateRequest(provider)
			request.RecordID = recordId
			Return LoadData(provider, request)
		End Function
		
		''' <summary>
		''' Shared end point of both LoadData overloads; the type argument sets the type of the
		''' returned object.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As GlobalChangeProcessStatusViewFormData
			Return DataFormServices.GetFormData(Of GlobalChangeProcessStatusViewFormData)(provider, request)
		End Function
	End Class
	
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class GlobalChangeProcessStatusViewFormData
		Inherits ViewFormData
		Public Property NAME() As String
		
		Public Property BUSINESSPROCESSCATALOGID() As System.Nullable(Of System.Guid)
		
		Public Property PARAMETERSETID() As System.Nullable(Of System.Guid)
		
		Public Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' A reply without a DataFormItem gives an instance whose three properties are all Nothing.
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
				Return GlobalChangeProcessStatusViewForm.SpecId
			End Get
		End Property
		
		''' <summary>
		''' Properties are written only for fields the lookup finds, so calling this on an item that
		''' lacks a field keeps the earlier value.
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
			If dfi.TryGetValueForPropertyAssignment("NAME", tempString) Then
				NAME = tempString
			End If
			
			tempGuid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("BUSINESSPROCESSCATALOGID", tempGuid) Then
				BUSINESSPROCESSCATALOGID = tempGuid
			End If
			
			tempGuid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PARAMETERSETID", tempGuid) Then
				PARAMETERSETID = tempGuid
			End If
			
		End Sub
		
		''' <summary>
		''' Routes the base-class entry point to SetValues.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			SetValues(dataFormItem)
		End Sub
	End Class
	
End Namespace
