' Ties the smart query summary view to a fixed specification ID and maps the loaded form item onto
' eight properties that describe the query. Loading by record ID checks the ID, gets a request
' stamped with the spec ID from CreateRequest, sets RecordID and passes it to the request
' overload, which gets a SmartQuerySummaryViewData from DataFormServices. DataFormInstanceID in
' the data class returns the same spec ID. SetValues fills each property from the item key of the
' same name and leaves it untouched when that key yields nothing.
Option Explicit On
Option Strict Off
Option Infer Off

Imports System
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.SmartQueryInstance
	
	''' <GENERATEDCODE>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class SmartQuerySummaryView
		
		''' <summary>
		''' Private so no instance can be created; every member is shared.
		''' </summary>
		Private Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' Read by CreateRequest and by SmartQuerySummaryViewData.DataFormInstanceID, so changing
		''' it changes both the requests sent and the ID the data reports.
		''' </summary>
		Private Shared ReadOnly _specId As System.Guid = New System.Guid("8429be85-3d21-4ca4-b73b-35724f6ca376")
		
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
		Public Shared Overloads Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As SmartQuerySummaryViewData
			' Checked before a request exists, so a rejected ID never reaches the service.
			DataFormServices.ValidateRecordId(recordId)
			Dim request As ServiceProxy.DataFormLoadRequest = CreateRequest(provider)
			' Set after CreateRequest, so the request carries both the form's spec ID and the
			' record to load.
			request.RecordID = recordId
			Return LoadData(provider, request)
		End Function
		
		''' <summary>
		''' Loads the form for the given DataFormLoadRequest and builds up the ViewFormData
		''' </summary>
		Public Shared Overloads Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As SmartQuerySummaryViewData
			' SmartQuerySummaryViewData is passed as the type argument and is also this overload's
			' declared return type.
			Return DataFormServices.GetFormData(Of SmartQuerySummaryViewData)(provider, request)
		End Function
	End Class
		
	''' <GENERATEDCODE>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class SmartQuerySummaryViewData
		Inherits ViewFormData
		
		Private _NAME As String
		Private _DESCRIPTION As String
		Private _RECORDTYPE As String
		Private _CATEGORY As String
		Private _SOURCE As String
		Private _OWNER As String
		''' <summary>
		''' The only field that is not a string; it is nullable so an absent value can be told apart
		''' from False.
		''' </summary>
		Private _OTHERSCANMODIFY As System.Nullable(Of Boolean)
		Private _SITE As String
		
		Public Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' Fills properties only when both the reply and its DataFormItem exist; otherwise all
		''' eight stay Nothing.
		''' </summary>
		Public Sub New(ByVal reply As ServiceProxy.DataFormLoadReply)
			MyBase.New
			If ((reply IsNot Nothing)  _
					AndAlso (reply.DataFormItem IsNot Nothing)) Then
				SetValues(reply.DataFormItem)
			End If
		End Sub
		
		Public Sub New(ByVal dataFormItemXml As String)
			MyBase.New
			' Goes to the base overload that takes the XML string, not the DataFormItem override
			' declared below.
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		''' <summary>
		''' Form Specification ID
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return SmartQuerySummaryView.SpecId
			End Get
		End Property
		
		Public Property NAME() As String
			Get
				Return _NAME
			End Get
			Set
				_NAME = value
			End Set
		End Property
		
		Public Property DESCRIPTION() As String
			Get
				Return _DESCRIPTION
			End Get
			Set
				_DESCRIPTION = value
			End Set
		End Property
		
		Public Property RECORDTYPE() As String
			Get
				Return _RECORDTYPE
			End Get
			Set
				_RECORDTYPE = value
			End Set
		End Property
		
		Public Property CATEGORY() As String
			Get
				Return _CATEGORY
			End Get
			Set
				_CATEGORY = value
			End Set
		End Property
		
		Public Property SOURCE() As String
			Get
				Return _SOURCE
			End Get
			Set
				_SOURCE = value
			End Set
		End Property
		
		Public Property OWNER() As String
			Get
				Return _OWNER
			End Get
			Set
				_OWNER = value
			End Set
		End Property
		
		Public Property OTHERSCANMODIFY() As System.Nullable(Of Boolean)
			Get
				Return _OTHERSCANMODIFY
			End Get
			Set
				_OTHERSCANMODIFY = value
			End Set
		End Property
		
		Public Property SITE() As String
			Get
				Return _SITE
			End Get
			Set
				_SITE = value
			End Set
		End Property
		
		Friend Sub SetValues(ByVal dfi As DataFormItem)
			Dim obj As Object = Nothing
			Dim field As DataFormFieldValue = Nothing
			' Every string field follows the same shape: a Nothing local, a lookup by the
			' upper-case key, and an assignment only on success. If SetValues runs again on an
			' item that lacks a key, the value set earlier is kept.
			Dim str_NAME As String = Nothing
			str_NAME = Nothing
			If dfi.TryGetValueForPropertyAssignment("NAME", str_NAME) Then
				Me.NAME = str_NAME
			End If
			
			Dim str_DESCRIPTION As String = Nothing
			str_DESCRIPTION = Nothing
			If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", str_DESCRIPTION) Then
				Me.DESCRIPTION = str_DESCRIPTION
			End If
			
			Dim str_RECORDTYPE As String = Nothing
			str_RECORDTYPE = Nothing
			If dfi.TryGetValueForPropertyAssignment("RECORDTYPE", str_RECORDTYPE) Then
				Me.RECORDTYPE = str_RECORDTYPE
			End If
			
			Dim str_CATEGORY As String = Nothing
			str_CATEGORY = Nothing
			If dfi.TryGetValueForPropertyAssignment("CATEGORY", str_CATEGORY) Then
				Me.CATEGORY = str_CATEGORY
			End If
			
			Dim str_SOURCE As String = Nothing
			str_SOURCE = Nothing
			If dfi.TryGetValueForPropertyAssignment("SOURCE", str_SOURCE) Then
				Me.SOURCE = str_SOURCE
			End If
			
			Dim str_OWNER As String = Nothing
			str_OWNER = Nothing
			If dfi.TryGetValueForPropertyAssignment("OWNER", str_OWNER) Then
				Me.OWNER = str_OWNER
			End If
			
			' Starts as False, but OTHERSCANMODIFY is assigned only when the lookup succeeds, so a
			' missing key leaves the property Nothing.
			Dim p_OTHERSCANMODIFY As Boolean = Nothing
			If dfi.TryGetValueForPropertyAssignment("OTHERSCANMODIFY", p_OTHERSCANMODIFY) Then
				Me.OTHERSCANMODIFY = p_OTHERSCANMODIFY
			End If
			
			Dim str_SITE As String = Nothing
			str_SITE = Nothing
			If dfi.TryGetValueForPropertyAssignment("SITE", str_SITE) Then
				Me.SITE = str_SITE
			End If
			
		End Sub
		
		''' <summary>
		''' Overriding this lets code that holds the object as a ViewFormData fill the same eight
		''' properties through SetValues.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub
	End Class
	
End Namespace
