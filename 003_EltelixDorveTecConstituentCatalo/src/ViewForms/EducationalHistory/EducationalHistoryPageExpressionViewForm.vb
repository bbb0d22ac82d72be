' Loads the educational-history page expression view form and maps its fields onto
' EducationalHistoryPageExpressionViewFormData. The static loader builds a request for the form
' named by SpecId, sets the record ID and asks DataFormServices.GetFormData for the typed result.
' The data class copies each field that the returned DataFormItem supplies onto a matching
' property. Any field the item does not supply stays Nothing.
#Region "Namespaces"

Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.Server

#End Region

Namespace ViewForms.EducationalHistory


''' <summary>
''' Cannot be instantiated. Requests made by CreateRequest, and so by the record-ID overload of
''' LoadData, all carry _specId as their form identifier.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class EducationalHistoryPageExpressionViewForm
	Public Shared ReadOnly Property SpecId() As Guid
		Get
			Return _specId
		End Get
	End Property
	''' <summary>
	''' Shared ReadOnly, so only an initializer or Shared constructor can set it; it is also what
	''' DataFormInstanceID on the data class returns.
	''' </summary>
	Private Shared ReadOnly _specId As Guid
	Private Sub New()
	End Sub
	''' <summary>
	''' Returns a request the caller may modify before passing it to the request overload of
	''' LoadData.
	''' </summary>
	Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
		Return WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
	End Function
	''' <summary>
	''' Validates the ID through DataFormServices.ValidateRecordId before building the request, then
	''' forwards it to the request overload.
	''' </summary>
	Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As EducationalHistoryPageExpressionViewFormData
		DataFormServices.ValidateRecordId(recordId)
		Dim request As DataFormLoadRequest = CreateRequest(provider)
		request.RecordID = recordId
		Return LoadData(provider, request)
	End Function
	''' <summary>
	''' The type argument tells GetFormData to return an
	''' EducationalHistoryPageExpressionViewFormData.
	''' </summary>
	Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As EducationalHistoryPageExpressionViewFormData
		Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of EducationalHistoryPageExpressionViewFormData)(provider, request)
	End Function
End Class
''' <summary>
''' Used to set values from and get values from datalists and data forms.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class EducationalHistoryPageExpressionViewFormData
	Inherits Eltelix.DorveTec.WebAPI.ViewFormData
	#Region "Form Field Properties"

	''' <summary>
	''' Flags and the constituent GUID are Nullable, so a field absent from the reply reads as
	''' Nothing rather than a default value.
	''' </summary>
	Public Property NAME() As String
		Get
			Return _NAME
		End Get
		Set(ByVal value As String)
			_NAME = value
		End Set
	End Property
	Private _NAME As String = Nothing
	Public Property ISORG() As System.Nullable(Of Boolean)
		Get
			Return _ISORG
		End Get
		Set(ByVal value As System.Nullable(Of Boolean))
			_ISORG = value
		End Set
	End Property
	Private _ISORG As System.Nullable(Of Boolean) = Nothing
	Public Property ATTRIBUTEDEFINED() As System.Nullable(Of Boolean)
		Get
			Return _ATTRIBUTEDEFINED
		End Get
		Set(ByVal value As System.Nullable(Of Boolean))
			_ATTRIBUTEDEFINED = value
		End Set
	End Property
	Private _ATTRIBUTEDEFINED As System.Nullable(Of Boolean) = Nothing
	Public Property CONSTITUENTID() As System.Nullable(Of Guid)
		Get
			Return _CONSTITUENTID
		End Get
		Set(ByVal value As System.Nullable(Of Guid))
			_CONSTITUENTID = value
		End Set
	End Property
	Private _CONSTITUENTID As System.Nullable(Of Guid) = Nothing
	Public Property INSTITUTIONNAME() As String
		Get
			Return _INSTITUTIONNAME
		End Get
		Set(ByVal value As String)
			_INSTITUTIONNAME = value
		End Set
	End Property
	Private _INSTITUTIONNAME As String = Nothing
	Public Property PROGRAM() As String
		Get
			Return _PROGRAM
		End Get
		Set(ByVal value As String)
			_PROGRAM = value
		End Set
	End Property
	Private _PROGRAM As String = Nothing

	#End Region

	#Region "Constructors"

	Public Sub New()
		MyBase.New()
	End Sub

	''' <summary>
	''' A Nothing reply or a missing DataFormItem leaves every property at Nothing.
	''' </summary>
	Public Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply)
		MyBase.New()
		If (Not reply Is Nothing) AndAlso (Not reply.DataFormItem Is Nothing) Then
			Me.SetValues(reply.DataFormItem)
		End If
	End Sub

	''' <summary>
	''' The XML string resolves to the base ViewFormData string overload of
	''' SetValuesFromDataFormItem, since the override below takes a DataFormItem.
	''' </summary>
	Public Sub New(ByVal dataFormItemXml As String)
		MyBase.New()
		Me.SetValuesFromDataFormItem(dataFormItemXml)
	End Sub

	#End Region

	#Region "DataForm Instance Identifier"

	''' <summary>
	''' Reports the same form identifier that EducationalHistoryPageExpressionViewForm loads with.
	''' </summary>
	Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
		Get
			Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.EducationalHistory.EducationalHistoryPageExpressionViewForm.SpecId
		End Get
	End Property

	#End Region

	#Region "SetValues overloads"

	''' <summary>
	''' Each property is set only when TryGetValueForPropertyAssignment reports a value. A found
	''' Boolean becomes a Nullable holding True or False, so ISORG = False is a real answer, while
	''' Nothing means the field was missing.
	''' </summary>
	Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		Dim booleanValue As Boolean
		Dim theValue As Object = Nothing
		Dim field As DataFormFieldValue = Nothing
		Dim stringValue As String = Nothing
		Dim guidValue As Guid = Guid.Empty
		Dim nonNullableDateValue As System.Nullable(Of DateTime)
		stringValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("NAME", stringValue) Then
			Me.NAME = stringValue
		End If
		booleanValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("ISORG", booleanValue) Then
			Me.ISORG = booleanValue
		End If
		booleanValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("ATTRIBUTEDEFINED", booleanValue) Then
			Me.ATTRIBUTEDEFINED = booleanValue
		End If
		' The scratch value is reset before this lookup, as the Boolean and String ones are before
		' theirs, so that no earlier result is reused.
		guidValue = Guid.Empty
		If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", guidValue) Then
			Me.CONSTITUENTID = guidValue
		End If
		stringValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("INSTITUTIONNAME", stringValue) Then
			Me.INSTITUTIONNAME = stringValue
		End If
		stringValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("PROGRAM", stringValue) Then
			Me.PROGRAM = stringValue
		End If
	End Sub

	''' <summary>
	''' Public entry point for a parsed item; it forwards to SetValues.
	''' </summary>
	Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		Me.SetValues(dataFormItem)
	End Sub

	#End Region
End Class
End Namespace
