' Ties the smart query results view form to a fixed specification ID and turns what the service
' returns for it into two typed properties. LoadData with a record ID checks the ID, gets a
' request stamped with the spec ID from CreateRequest, sets RecordID and hands it to the request
' overload, which asks DataFormServices for a SmartQueryResultsViewFormData. The data class
' reports the same spec ID through DataFormInstanceID. Its SetValues copies fields out of a
' DataFormItem and sets a property only when the item yields a value for that key.
Option Explicit On
Option Strict Off
Option Infer Off

Imports System
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.SmartQueryInstance
	
	''' <GENERATEDCODE>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class SmartQueryResultsViewForm
		
		''' <summary>
		''' Private so no instance can be created; the class is used only through its shared
		''' members.
		''' </summary>
		Private Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' Read by CreateRequest and by SmartQueryResultsViewFormData.DataFormInstanceID, so the
		''' requests sent and the data class name the same form.
		''' </summary>
		Private Shared ReadOnly _specId As System.Guid = New System.Guid("fd402a44-c789-4620-bfd2-4ba953daa552")
		
		''' <summary>
		''' Form Specification ID
		''' </summary>
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property
		
		''' <summary>
		''' Builds a request for this form with the correct SpecID
		''' </summary>
		Public Shared Overloads Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
				
		''' <summary>
		''' Loads the form for the given record ID and builds up the ViewFormData
		''' </summary>
		Public Shared Overloads Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As SmartQueryResultsViewFormData
			' Runs before any request is built, so a rejected ID never reaches CreateRequest or
			' the service.
			DataFormServices.ValidateRecordId(recordId)
			Dim request As ServiceProxy.DataFormLoadRequest = CreateRequest(provider)
			request.RecordID = recordId
			Return LoadData(provider, request)
		End Function
		
		''' <summary>
		''' Loads the form for the given DataFormLoadRequest and builds up the ViewFormData
		''' </summary>
		Public Shared Overloads Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As SmartQueryResultsViewFormData
			Return DataFormServices.GetFormData(Of SmartQueryResultsViewFormData)(provider, request)
		End Function
	End Class
		
	''' <GENERATEDCODE>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class SmartQueryResultsViewFormData
		Inherits ViewFormData
		
		Private _SMARTQUERYINSTANCEID As System.Nullable(Of System.Guid)
		Private _ISBROWSABLE As System.Nullable(Of Boolean)
		
		Public Sub New()
			MyBase.New
		End Sub
		
		Public Sub New(ByVal reply As ServiceProxy.DataFormLoadReply)
			MyBase.New
			' A null reply, or a reply with no DataFormItem, leaves both properties Nothing
			' instead of failing.
			If ((reply IsNot Nothing)  _
					AndAlso (reply.DataFormItem IsNot Nothing)) Then
				SetValues(reply.DataFormItem)
			End If
		End Sub
		
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.New
			' The string argument resolves to the base class overload, because the override below
			' takes a DataFormItem.
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		''' <summary>
		''' Form Specification ID
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return SmartQueryResultsViewForm.SpecId
			End Get
		End Property
		
		Public Property SMARTQUERYINSTANCEID() As System.Nullable(Of System.Guid)
			Get
				Return _SMARTQUERYINSTANCEID
			End Get
			Set
				_SMARTQUERYINSTANCEID = value
			End Set
		End Property
		
		Public Property ISBROWSABLE() As System.Nullable(Of Boolean)
			Get
				Return _ISBROWSABLE
			End Get
			Set
				_ISBROWSABLE = value
			End Set
		End Property
		
		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim obj As Object = Nothing
			Dim field As DataFormFieldValue = Nothing
			Dim p_SMARTQUERYINSTANCEID As System.Guid = System.Guid.Empty
			' Guid.Empty is only the start value for the lookup and reaches the property only on
			' success. If SMARTQUERYINSTANCEID is absent, the property stays Nothing, so a missing
			' field can be told apart from an empty ID.
			If dfi.TryGetValueForPropertyAssignment("SMARTQUERYINSTANCEID", p_SMARTQUERYINSTANCEID) Then
				Me.SMARTQUERYINSTANCEID = p_SMARTQUERYINSTANCEID
			End If
			' Nothing for a Boolean is False, but ISBROWSABLE is assigned only when the lookup
			' succeeds, so a missing key leaves the property Nothing rather than False.
			Dim p_ISBROWSABLE As Boolean = Nothing
			If dfi.TryGetValueForPropertyAssignment("ISBROWSABLE", p_ISBROWSABLE) Then
				Me.ISBROWSABLE = p_ISBROWSABLE
			End If
		End Sub
		
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub
	End Class
	
End Namespace
