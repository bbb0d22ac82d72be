' Offers the load path for one data form as shared members. CreateLoadRequest builds a request
' tied to _specId, and LoadData(recordID) fills in the record ID. LoadData(request) then hands the
' request to DataFormServices.GetFormData for a typed ConstituentNameFormatsEditFormData.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.DataListDef
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace EditForms.Constituent
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentNameFormatsEditForm

	''' <summary>
	''' The constructor is private, so only the shared members are reachable.
	''' </summary>
	Private Sub New()
	End Sub

	Public Shared ReadOnly Property SpecId() As Guid
		Get
			Return _specId
		End Get
	End Property

	Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
		Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
	End Function

	Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As ConstituentNameFormatsEditFormData
		Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
		request.RecordID = recordID
		Return LoadData(provider, request)
	End Function

	Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ConstituentNameFormatsEditFormData
	   Return DataFormServices.GetFormData(Of ConstituentNameFormatsEditFormData)(provider, request)
	End Function

	''' <summary>
	''' Shared and read-only, so every request from this class uses the same identifier, which
	''' SpecId exposes to other classes.
	''' </summary>
	Private Shared ReadOnly _specId As Guid
	End Class

End Namespace
