Option Strict On
Option Explicit On

Imports System.CodeDom.Compiler
Imports System.Xml.Serialization
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec

Namespace EditForms.Relationship

	''' <summary>
	''' Provides services for IndividualRecordToOrganizationRelationshipEditForm.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class IndividualRecordToOrganizationRelationshipEditDataForm

		''' <summary>
		''' Only shared members are exposed; the private constructor stops instances being created.
		''' </summary>
		Private Sub New()
		End Sub

		''' <summary>
		''' The spec ID for IndividualRecordToOrganizationRelationshipEditForm.
		''' </summary>
		''' <returns>The spec ID for IndividualRecordToOrganizationRelationshipEditForm.</returns>
		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>
		''' Fixed identifier sent with every load request. CreateLoadRequest and both LoadData
		''' overloads depend on it, so it must not change.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("{06951c82-a12a-4cb2-8908-b7cd24bcfddb}")


		''' <summary>
		''' Creates a load request for IndividualRecordToOrganizationRelationshipEditForm
		''' </summary>
		''' <param name="provider">The provider to use</param>
		''' <returns>The load request.</returns>
		Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			' The request names this form only; the caller or the recordID overload sets the
			' record to load afterwards.
			Return DataFormServices.CreateDataFormLoadRequest(provider, SpecId)
		End Function

		''' <summary>
		''' Executes a load request for IndividualRecordToOrganizationRelationshipEditForm and returns
		''' a structured response.
		''' </summary>
		''' <param name="provider">The provider to use</param>
		''' <param name="recordID">The record ID to load</param>
		''' <returns>The structured response.</returns>
		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordID As String) As IndividualRecordToOrganizationRelationshipEditDataFormData
			Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
			' The string is put on the request unchanged; Nothing or empty is not checked here.
			request.RecordID = recordID

			Return LoadData(provider, request)
		End Function

		''' <summary>
		''' Executes a load request with for IndividualRecordToOrganizationRelationshipEditForm
		''' a structured response.
		''' </summary>
		''' <param name="provider">The provider to use.</param>
		''' <param name="request">The load request.</param>
		''' <returns>The structured response.</returns>
		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As IndividualRecordToOrganizationRelationshipEditDataFormData
			' The reply is converted into the typed data class named in the type argument.
			Return DataFormServices.GetFormData(Of IndividualRecordToOrganizationRelationshipEditDataFormData)(provider, request)
		End Function

	End Class

End Namespace
