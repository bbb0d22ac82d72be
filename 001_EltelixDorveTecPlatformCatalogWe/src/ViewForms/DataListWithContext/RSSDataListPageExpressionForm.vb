' Pairs a static loader for the RSS data list page expression form with a data class that holds
' the loaded values. The loader builds a DataFormLoadRequest for its fixed spec ID and sets the
' record ID. It then asks DataFormServices.GetFormData for a typed
' RSSDataListPageExpressionFormData result. That data class copies each field from the returned
' DataFormItem into a string or nullable Guid property, leaving Nothing where a field is absent.
' Both classes share the spec ID: the loader sends it and the data object reports it through
' DataFormInstanceID.
Option Strict On
Option Explicit On
Option Infer On

Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms


Namespace ViewForms.DataListWithContext
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class RSSDataListPageExpressionForm
		''' <summary>
		''' Fixed identifier of the form spec; every request built here carries it, and the data
		''' class returns it as its instance ID.
		''' </summary>
		Private Shared ReadOnly _specId As System.Guid = New System.Guid("{71F13ADF-EA6C-4D9C-A5F2-544D506B42C7}")
		
		''' <summary>
		''' Private, so the class is used only through its Shared members.
		''' </summary>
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
		''' Validates the record ID before any request is built, then fills RecordID and defers to
		''' the request overload, so both overloads reach the service the same way.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As RSSDataListPageExpressionFormData
			DataFormServices.ValidateRecordId(recordId)
			Dim request As DataFormLoadRequest = CreateRequest(provider)
			request.RecordID = recordId
			Return LoadData(provider, request)
		End Function
		
		''' <summary>
		''' Use this overload to pass a request made by CreateRequest and then adjusted by the
		''' caller; the generic argument fixes the type of the returned data object.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As RSSDataListPageExpressionFormData
			Return DataFormServices.GetFormData(Of RSSDataListPageExpressionFormData)(provider, request)
		End Function
	End Class
	
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class RSSDataListPageExpressionFormData
		Inherits ViewFormData
		Public Property DataListID() As String
		
		Public Property ContextID() As String
		
		Public Property Caption() As String
		
		Public Property ImageKey() As String
		
		Public Property DefaultFeedPageID() As System.Nullable(Of System.Guid)
		
		Public Property DefaultFeedTabID() As System.Nullable(Of System.Guid)
		
		Public Property DefaultItemPageID() As System.Nullable(Of System.Guid)
		
		Public Property DefaultItemTabID() As System.Nullable(Of System.Guid)
		
		Public Property DefaultItemIDField() As String
		
		Public Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' With a missing reply or DataFormItem, every property stays Nothing.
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
				Return RSSDataListPageExpressionForm.SpecId
			End Get
		End Property
		
		''' <summary>
		''' Fields are matched by the names below and copied only when the lookup returns True;
		''' absent fields leave their properties as they were.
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
			If dfi.TryGetValueForPropertyAssignment("DataListID", tempString) Then
				DataListID = tempString
			End If
			
			tempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("ContextID", tempString) Then
				ContextID = tempString
			End If
			
			tempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("Caption", tempString) Then
				Caption = tempString
			End If
			
			tempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("ImageKey", tempString) Then
				ImageKey = tempString
			End If
			
			' tempGuid is reset to Guid.Empty before each Guid lookup, so every call starts from
			' the same value.
			tempGuid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("DefaultFeedPageID", tempGuid) Then
				DefaultFeedPageID = tempGuid
			End If
			
			tempGuid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("DefaultFeedTabID", tempGuid) Then
				DefaultFeedTabID = tempGuid
			End If
			
			tempGuid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("DefaultItemPageID", tempGuid) Then
				DefaultItemPageID = tempGuid
			End If
			
			tempGuid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("DefaultItemTabID", tempGuid) Then
				DefaultItemTabID = tempGuid
			End If
			
			tempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("DefaultItemIDField", tempString) Then
				DefaultItemIDField = tempString
			End If
			
		End Sub
		
		''' <summary>
		''' Base-class entry point; it defers to SetValues so all loading paths share one mapping.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			SetValues(dataFormItem)
		End Sub
	End Class
	
End Namespace
