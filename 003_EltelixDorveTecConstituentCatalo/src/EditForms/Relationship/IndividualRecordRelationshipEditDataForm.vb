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
	''' Provides services for IndividualRecordRelationshipEditForm.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class IndividualRecordRelationshipEditDataForm

		''' <summary>
		''' Only shared members are exposed; the private constructor prevents instances.
		''' </summary>
		Private Sub New()
		End Sub

		''' <summary>
		''' The spec ID for IndividualRecordRelationshipEditForm.
		''' </summary>
		''' <returns>The spec ID for IndividualRecordRelationshipEditForm.</returns>
		Public Shared ReadOnly Property SpecId As Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>
		''' Fixed identifier for this form. Load requests and the data class's DataFormInstanceID
		''' both use it, so it must stay the same.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("{87caaec3-218f-4bf3-af8f-e19b346b437b}")


		''' <summary>
		''' Creates a load request for IndividualRecordRelationshipEditForm
		''' </summary>
		''' <param name="provider">The provider to use</param>
		''' <returns>The load request.</returns>
		Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			' Only the form is named here; the record is chosen later on the returned request.
			Return DataFormServices.CreateDataFormLoadRequest(provider, SpecId)
		End Function

		''' <summary>
		''' Executes a load request for IndividualRecordRelationshipEditForm and returns
		''' a structured response.
		''' </summary>
		''' <param name="provider">The provider to use</param>
		''' <param name="recordID">The record ID to load</param>
		''' <returns>The structured response.</returns>
		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordID As String) As IndividualRecordRelationshipEditDataFormData
			Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
			' The record ID is taken as given, with no check for Nothing or empty.
			request.RecordID = recordID

			Return LoadData(provider, request)
		End Function

		''' <summary>
		''' Executes a load request with for IndividualRecordRelationshipEditForm
		''' a structured response.
		''' </summary>
		''' <param name="provider">The provider to use.</param>
		''' <param name="request">The load request.</param>
		''' <returns>The structured response.</returns>
		Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As IndividualRecordRelationshipEditDataFormData
			' The reply is mapped into IndividualRecordRelationshipEditDataFormData.
			Return DataFormServices.GetFormData(Of IndividualRecordRelationshipEditDataFormData)(provider, request)
		End Function

	End Class

End Namespace
