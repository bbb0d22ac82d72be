' Loads the data for a constituent name format add form through the data form web services.
' CreateLoadRequest binds a request to the shared SpecId, and the string overload of LoadData adds
' the context record id. The request overload then asks DataFormServices for a
' ConstituentNameFormatAddFormData.
Imports System.CodeDom.Compiler
Imports System.Runtime.CompilerServices
Imports Eltelix.DorveTec.Xml
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.DataFormServices

Namespace AddForms.NameFormat
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentNameFormatAddForm
	Private Shared ReadOnly _specId As Guid
	Private Sub New()
	End Sub
	#Region "Data Form Instance Identifier"

	Public Shared ReadOnly Property SpecId() As Guid
		Get
			Return _specId
		End Get
	End Property

	#End Region
	#Region " Data Form Load Services "

	Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
		Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
	End Function

	''' <summary>
	''' Callers that need to set more than the context record can build the request with
	''' CreateLoadRequest themselves and use the second overload.
	''' </summary>
	Public Shared Function LoadData(provider As DorveTecWebServiceProvider, contextRecordId As String) As ConstituentNameFormatAddFormData
		Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
		request.ContextRecordID = contextRecordId
		Return LoadData(provider, request)
	End Function

	Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As ServiceProxy.DataFormLoadRequest) As ConstituentNameFormatAddFormData
		Return DataFormServices.GetFormData(Of ConstituentNameFormatAddFormData)(provider, request)
	End Function

	#End Region

End Class

End Namespace
