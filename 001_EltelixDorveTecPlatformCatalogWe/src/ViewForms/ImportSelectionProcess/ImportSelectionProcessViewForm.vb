' Loads one record of a view data form from the web service and exposes its fields as typed
' properties. ImportSelectionProcessViewForm fixes the spec id and builds load requests. LoadData
' passes them to DataFormServices, which returns an ImportSelectionProcessViewFormData. That data
' class reports the same spec id and, in SetValues, copies each named field from the returned
' DataFormItem; fields absent from the item leave their properties unchanged.
Imports System
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.ImportSelectionProcess
	
	<GeneratedCode("SyneTro", "2010.7.1.0")>  _
	Public NotInheritable Class ImportSelectionProcessViewForm
		
		''' <summary>
		''' Private so the class is used only through its shared members.
		''' </summary>
		Private Sub New()
		End Sub
		
		Private Shared ReadOnly _specId As Guid = New Guid("46d434e1-e96d-4d2d-87ff-a901c001a516")
		
		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return _specId
			End Get
		End Property
		
		Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		''' <summary>
		''' Runs ValidateRecordId before any request exists, then sets the id on a new request from
		''' CreateRequest and delegates to the request overload.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ImportSelectionProcessViewFormData
			DataFormServices.ValidateRecordId(recordId)
			Dim request As ServiceProxy.DataFormLoadRequest = CreateRequest(provider)
			request.RecordID = recordId
			Return LoadData(provider, request)
		End Function
		
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As ImportSelectionProcessViewFormData
			Return DataFormServices.GetFormData(Of ImportSelectionProcessViewFormData)(provider, request)
		End Function
	End Class
	
	<GeneratedCode("SyneTro", "2010.7.1.0")>  _
	Public NotInheritable Class ImportSelectionProcessViewFormData
		Inherits ViewFormData
		
		Public Sub New()
		End Sub
		
		''' <summary>
		''' With no reply or no DataFormItem, every property stays Nothing.
		''' </summary>
		Public Sub New(ByVal reply As ServiceProxy.DataFormLoadReply)
			If (reply Is Nothing OrElse reply.DataFormItem Is Nothing) Then
				Return
			End If
			SetValues(reply.DataFormItem)
		End Sub
		
		''' <summary>
		''' Hands the XML text to the base class overload.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		Public Overrides ReadOnly Property DataFormInstanceID As Guid
			Get
				Return ImportSelectionProcessViewForm.SpecId
			End Get
		End Property
		
		Private _NAME As String
		Public Property NAME() As String
			Get
				Return _NAME
			End Get
			Set
				_NAME = value
			End Set
		End Property
		
		Private _DESCRIPTION As String
		Public Property DESCRIPTION() As String
			Get
				Return _DESCRIPTION
			End Get
			Set
				_DESCRIPTION = value
			End Set
		End Property
		
		Private _RECORDTYPE As String
		Public Property RECORDTYPE() As String
			Get
				Return _RECORDTYPE
			End Get
			Set
				_RECORDTYPE = value
			End Set
		End Property
		
		Private _CATEGORY As String
		Public Property CATEGORY() As String
			Get
				Return _CATEGORY
			End Get
			Set
				_CATEGORY = value
			End Set
		End Property
		
		Private _SITE As String
		Public Property SITE() As String
			Get
				Return _SITE
			End Get
			Set
				_SITE = value
			End Set
		End Property
		
		''' <summary>
		''' Nullable so that a field missing from the reply can be told apart from False.
		''' </summary>
		Private _USEINQUERYDESIGNER As Nullable(Of Boolean)
		Public Property USEINQUERYDESIGNER() As Nullable(Of Boolean)
			Get
				Return _USEINQUERYDESIGNER
			End Get
			Set
				_USEINQUERYDESIGNER = value
			End Set
		End Property
		
		''' <summary>
		''' Each field is written only when TryGetValueForPropertyAssignment succeeds, and each
		''' temporary is reset first so one field's value never seeds the next lookup.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim dffv As DataFormFieldValue = Nothing
			Dim v As Object = Nothing
			
			Dim tempStringVariable As String = Nothing
			Dim tempBoolVariable As Boolean
			
			tempStringVariable = Nothing
			If dfi.TryGetValueForPropertyAssignment("NAME", tempStringVariable) Then
				Me.NAME = tempStringVariable
			End If
			
			tempStringVariable = Nothing
			If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", tempStringVariable) Then
				Me.DESCRIPTION = tempStringVariable
			End If
			
			tempStringVariable = Nothing
			If dfi.TryGetValueForPropertyAssignment("RECORDTYPE", tempStringVariable) Then
				Me.RECORDTYPE = tempStringVariable
			End If
			
			tempStringVariable = Nothing
			If dfi.TryGetValueForPropertyAssignment("CATEGORY", tempStringVariable) Then
				Me.CATEGORY = tempStringVariable
			End If
			
			tempStringVariable = Nothing
			If dfi.TryGetValueForPropertyAssignment("SITE", tempStringVariable) Then
				Me.SITE = tempStringVariable
			End If
			
			' A found value stores True or False, while an absent field leaves USEINQUERYDESIGNER
			' at Nothing on a fresh instance.
			tempBoolVariable = CType(False, Boolean)
			If dfi.TryGetValueForPropertyAssignment("USEINQUERYDESIGNER", tempBoolVariable) Then
				Me.USEINQUERYDESIGNER = tempBoolVariable
			End If
			
		End Sub
		
		''' <summary>
		''' Routes the base class's DataFormItem entry point into SetValues, so both paths fill the
		''' same properties.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub
		
	End Class
	
End Namespace
