' Loads a view form that returns a single flag, EDUCATIONALINSTITUTIONISAFFILIATED, for one
' record. The static loader builds a request for the form named by SpecId, sets the record ID and
' gets the typed data object from DataFormServices.GetFormData. The data object's SetValues stores
' the flag only when the reply supplies it.
#Region "Namespaces"

Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.Server

#End Region

Namespace ViewForms.EducationalInstitution


''' <summary>
''' Static-only: the private constructor blocks instances, and CreateRequest stamps every request it
''' builds with _specId.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class EducationalInstitutionIsAffiliatedViewForm
	Public Shared ReadOnly Property SpecId() As Guid
		Get
			Return _specId
		End Get
	End Property
	Private Shared ReadOnly _specId As Guid
	Private Sub New()
	End Sub
	Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
		Return WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
	End Function
	''' <summary>
	''' Runs DataFormServices.ValidateRecordId on the ID first, then builds the request, sets
	''' RecordID and delegates to the request overload.
	''' </summary>
	Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As EducationalInstitutionIsAffiliatedViewFormData
		DataFormServices.ValidateRecordId(recordId)
		Dim request As DataFormLoadRequest = CreateRequest(provider)
		request.RecordID = recordId
		Return LoadData(provider, request)
	End Function
	Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As EducationalInstitutionIsAffiliatedViewFormData
		Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of EducationalInstitutionIsAffiliatedViewFormData)(provider, request)
	End Function
End Class
''' <summary>
''' Used to set values from and get values from datalists and data forms.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class EducationalInstitutionIsAffiliatedViewFormData
	Inherits Eltelix.DorveTec.WebAPI.ViewFormData
	#Region "Form Field Properties"

	''' <summary>
	''' Three states: True, False, or Nothing when the reply had no such field.
	''' </summary>
	Public Property EDUCATIONALINSTITUTIONISAFFILIATED() As System.Nullable(Of Boolean)
		Get
			Return _EDUCATIONALINSTITUTIONISAFFILIATED
		End Get
		Set(ByVal value As System.Nullable(Of Boolean))
			_EDUCATIONALINSTITUTIONISAFFILIATED = value
		End Set
	End Property
	Private _EDUCATIONALINSTITUTIONISAFFILIATED As System.Nullable(Of Boolean) = Nothing

	#End Region

	#Region "Constructors"

	Public Sub New()
		MyBase.New()
	End Sub

	''' <summary>
	''' Tolerates a Nothing reply or a reply with no DataFormItem by leaving the flag at Nothing.
	''' </summary>
	Public Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply)
		MyBase.New()
		If (Not reply Is Nothing) AndAlso (Not reply.DataFormItem Is Nothing) Then
			Me.SetValues(reply.DataFormItem)
		End If
	End Sub

	Public Sub New(ByVal dataFormItemXml As String)
		MyBase.New()
		Me.SetValuesFromDataFormItem(dataFormItemXml)
	End Sub

	#End Region

	#Region "DataForm Instance Identifier"

	Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
		Get
			Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.EducationalInstitution.EducationalInstitutionIsAffiliatedViewForm.SpecId
		End Get
	End Property

	#End Region

	#Region "SetValues overloads"

	''' <summary>
	''' The flag is assigned only when the lookup succeeds. Resetting the local to Nothing (False
	''' for a Boolean) first means a failed lookup never writes a stale value.
	''' </summary>
	Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		Dim booleanValue As Boolean
		Dim theValue As Object = Nothing
		Dim field As DataFormFieldValue = Nothing
		booleanValue = Nothing
		If dfi.TryGetValueForPropertyAssignment("EDUCATIONALINSTITUTIONISAFFILIATED", booleanValue) Then
			Me.EDUCATIONALINSTITUTIONISAFFILIATED = booleanValue
		End If
	End Sub

	Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
		Me.SetValues(dataFormItem)
	End Sub

	#End Region
End Class
End Namespace
