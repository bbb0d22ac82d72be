' Loads the educational-history list view form from the web service and turns the reply into a
' typed object with one property per field. EducationalHistoryListViewForm builds a
' DataFormLoadRequest for the form named by its SpecId, sets the record ID and asks
' DataFormServices.GetFormData for an EducationalHistoryListViewFormData. That data class fills
' its properties from a DataFormItem in SetValues, reached through the reply constructor or the
' SetValuesFromDataFormItem override. A field missing from the item leaves its property at
' Nothing, so callers must check each property before using it.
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
''' Static-only loader: the private constructor blocks instantiation. Requests built here always
''' target the form identified by _specId, but the LoadData overload that takes a request sends
''' whatever form that request already names.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class EducationalHistoryListViewForm
	''' <summary>
	''' Public so that EducationalHistoryListViewFormData.DataFormInstanceID can report the same
	''' form identifier this class loads with.
	''' </summary>
	Public Shared ReadOnly Property SpecId() As Guid
		Get
			Return _specId
		End Get
	End Property
	''' <summary>
	''' Shared ReadOnly, so only a field initializer or a Shared constructor can assign it;
	''' CreateRequest passes this value to the service.
	''' </summary>
	Private Shared ReadOnly _specId As Guid
	Private Sub New()
	End Sub
	''' <summary>
	''' Returns a new request bound to this form, which a caller can adjust (for example its
	''' RecordID) before handing it to the LoadData overload that takes a request.
	''' </summary>
	Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
		Return WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
	End Function
	''' <summary>
	''' Checks the ID with DataFormServices.ValidateRecordId before any request is built, then sets
	''' it as the request's RecordID and delegates to the request overload.
	''' </summary>
	Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As EducationalHistoryListViewFormData
		DataFormServices.ValidateRecordId(recordId)
		Dim request As DataFormLoadRequest = CreateRequest(provider)
		request.RecordID = recordId
		Return LoadData(provider, request)
	End Function
	''' <summary>
	''' Makes the actual service call; the type argument makes GetFormData return an
	''' EducationalHistoryListViewFormData instead of a raw reply.
	''' </summary>
	Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As EducationalHistoryListViewFormData
		Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of EducationalHistoryListViewFormData)(provider, request)
	End Function
End Class
''' <summary>
''' Used to set values from and get values from datalists and data forms.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class EducationalHistoryListViewFormData
	Inherits Eltelix.DorveTec.WebAPI.ViewFormData
	#Region "Form Field Properties"

	''' <summary>
	''' Each backing field starts as Nothing. Value-type fields are Nullable, so a field the item
	''' never supplied can be told apart from a real value.
	''' </summary>
	Public Property ID() As System.Nullable(Of Guid)
		Get
			Return _ID
		End Get
		Set(ByVal value As System.Nullable(Of Guid))
			_ID = value
		End Set
	End Property
	Private _ID As System.Nullable(Of Guid) = Nothing
	Public Property NAME() As String
		Get
			Return _NAME
		End Get
		Set(ByVal value As String)
			_NAME = value
		End Set
	End Property
	Private _NAME As String = Nothing
	Public Property ISPRIMARY() As System.Nullable(Of Boolean)
		Get
			Return _ISPRIMARY
		End Get
		Set(ByVal value As System.Nullable(Of Boolean))
			_ISPRIMARY = value
		End Set
	End Property
	Private _ISPRIMARY As System.Nullable(Of Boolean) = Nothing
	Public Property TYPE() As String
		Get
			Return _TYPE
		End Get
		Set(ByVal value As String)
			_TYPE = value
		End Set
	End Property
	Private _TYPE As String = Nothing
	Public Property CONSTITUENCYSTATUS() As String
		Get
			Return _CONSTITUENCYSTATUS
		End Get
		Set(ByVal value As String)
			_CONSTITUENCYSTATUS = value
		End Set
	End Property
	Private _CONSTITUENCYSTATUS As String = Nothing
	Public Property DEGREE() As String
		Get
			Return _DEGREE
		End Get
		Set(ByVal value As String)
			_DEGREE = value
		End Set
	End Property
	Private _DEGREE As String = Nothing
	''' <summary>
	''' Start and end dates are FuzzyDate rather than DateTime, so SetValues converts them by hand
	''' instead of through TryGetValueForPropertyAssignment.
	''' </summary>
	Public Property STARTDATE() As FuzzyDate
		Get
			Return _STARTDATE
		End Get
		Set(ByVal value As FuzzyDate)
			_STARTDATE = value
		End Set
	End Property
	Private _STARTDATE As FuzzyDate = Nothing
	Public Property ENDDATE() As FuzzyDate
		Get
			Return _ENDDATE
		End Get
		Set(ByVal value As FuzzyDate)
			_ENDDATE = value
		End Set
	End Property
	Private _ENDDATE As FuzzyDate = Nothing
	Public Property MAJOR() As String
		Get
			Return _MAJOR
		End Get
		Set(ByVal value As String)
			_MAJOR = value
		End Set
	End Property
	Private _MAJOR As String = Nothing
	Public Property MINOR() As String
		Get
			Return _MINOR
		End Get
		Set(ByVal value As String)
			_MINOR = value
		End Set
	End Property
	Private _MINOR As String = Nothing
	Public Property GPA() As String
		Get
			Return _GPA
		End Get
		Set(ByVal value As String)
			_GPA = value
		End Set
	End Property
	Private _GPA As String = Nothing
	Public Property CLASSOF() As String
		Get
			Return _CLASSOF
		End Get
		Set(ByVal value As String)
			_CLASSOF = value
		End Set
	End Property
	Private _CLASSOF As String = Nothing
	Public Property KNOWNNAME() As String
		Get
			Return _KNOWNNAME
		End Get
		Set(ByVal value As String)
			_KNOWNNAME = value
		End Set
	End Property
	Private _KNOWNNAME As String = Nothing
	Public Property FRATERNITY() As String
		Get
			Return _FRATERNITY
		End Get
		Set(ByVal value As String)
			_FRATERNITY = value
		End Set
	End Property
	Private _FRATERNITY As String = Nothing

	#End Region

	#Region "Constructors"

	Public Sub New()
		MyBase.New()
	End Sub

	''' <summary>
	''' A reply that is Nothing, or one without a DataFormItem, produces an object whose properties
	''' are all Nothing instead of an exception.
	''' </summary>
	Public Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply)
		MyBase.New()
		If (Not reply Is Nothing) AndAlso (Not reply.DataFormItem Is Nothing) Then
			Me.SetValues(reply.DataFormItem)
		End If
	End Sub

	''' <summary>
	''' Overload resolution sends the XML text to the base ViewFormData string overload of
	''' SetValuesFromDataFormItem, because the override here accepts only a DataFormItem.
	''' </summary>
	Public Sub New(ByVal dataFormItemXml As String)
		MyBase.New()
		Me.SetValuesFromDataFormItem(dataFormItemXml)
	End Sub

	#End Region

	#Region "DataForm Instance Identifier"

	''' <summary>
	''' Ties each data object to the form definition used by EducationalHistoryListViewForm.
	''' </summary>
	Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
		Get
			Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.EducationalHistory.EducationalHistoryListViewForm.SpecId
		End Get
	End Property

	#End Region

	#Region "SetValues overloads"

	''' <summary>
	''' Copies each known field onto its property, assigning only when the lookup reports a value,
	''' so a property with no matching field keeps its current value. Boolean and Guid results go
	''' into Nullable properties, so a found ISPRIMARY of False is stored as a Nullable holding
	''' False, not as Nothing.
	''' </summary>
	Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		Dim booleanValue As Boolean
		Dim theValue As Object = Nothing
		Dim field As DataFormFieldValue = Nothing
		Dim stringValue As String = Nothing
		Dim guidValue As Guid = Guid.Empty
		Dim nonNullableDateValue As System.Nullable(Of DateTime)
		If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
			Me.ID = guidValue
		End If
		' The scratch variable is reset before each lookup so that one field's result cannot carry
		' over into the next property.
		stringValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("NAME", stringValue) Then
			Me.NAME = stringValue
		End If
		booleanValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", booleanValue) Then
			Me.ISPRIMARY = booleanValue
		End If
		stringValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("TYPE", stringValue) Then
			Me.TYPE = stringValue
		End If
		stringValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("CONSTITUENCYSTATUS", stringValue) Then
			Me.CONSTITUENCYSTATUS = stringValue
		End If
		stringValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("DEGREE", stringValue) Then
			Me.DEGREE = stringValue
		End If
		theValue = Nothing
		field = Nothing
		' Reads the raw field value. Nothing or DBNull leaves STARTDATE unchanged. A string, such
		' as one taken from a data list, goes through DataListStringValueToFuzzyDate. Any other
		' value is cast directly to FuzzyDate.
		If dfi.TryGetValue("STARTDATE", field) Then
			If Not field Is Nothing Then
				theValue = field.Value
				If theValue IsNot Nothing AndAlso theValue IsNot System.DBNull.Value Then
					If TypeOf theValue Is System.String Then
						Me.STARTDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(theValue, System.String))
					Else
						Me.STARTDATE = CType(theValue, FuzzyDate)
					End If
				End If
			End If
		End If
		theValue = Nothing
		field = Nothing
		' Uses the same branching as STARTDATE, applied to ENDDATE, with the scratch variables
		' cleared first.
		If dfi.TryGetValue("ENDDATE", field) Then
			If Not field Is Nothing Then
				theValue = field.Value
				If theValue IsNot Nothing AndAlso theValue IsNot System.DBNull.Value Then
					If TypeOf theValue Is System.String Then
						Me.ENDDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(theValue, System.String))
					Else
						Me.ENDDATE = CType(theValue, FuzzyDate)
					End If
				End If
			End If
		End If
		stringValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("MAJOR", stringValue) Then
			Me.MAJOR = stringValue
		End If
		stringValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("MINOR", stringValue) Then
			Me.MINOR = stringValue
		End If
		stringValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("GPA", stringValue) Then
			Me.GPA = stringValue
		End If
		stringValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("CLASSOF", stringValue) Then
			Me.CLASSOF = stringValue
		End If
		stringValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("KNOWNNAME", stringValue) Then
			Me.KNOWNNAME = stringValue
		End If
		stringValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("FRATERNITY", stringValue) Then
			Me.FRATERNITY = stringValue
		End If
	End Sub

	''' <summary>
	''' Public route into SetValues for callers that already hold a parsed DataFormItem.
	''' </summary>
	Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		Me.SetValues(dataFormItem)
	End Sub

	#End Region
End Class
End Namespace
