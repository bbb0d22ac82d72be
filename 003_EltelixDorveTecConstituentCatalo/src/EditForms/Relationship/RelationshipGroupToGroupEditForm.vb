Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.Relationship
	''' <summary>Provides static methods for creating load requests and loading data 
	''' for the <see cref="Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipGroupToGroupEditFormData" /> data form.</summary>
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class RelationshipGroupToGroupEditForm
		''' <summary>
		''' Only shared members are exposed, so the private constructor keeps the class from being
		''' instantiated.
		''' </summary>
		Private Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Identifies the data form on the server. It is carried by every load request built here
		''' and reported by the data class as its DataFormInstanceID.
		''' </summary>
		Shared ReadOnly _specId As System.Guid

		''' <summary>Gets the unique identifier of the data form for which this class provides static methods for creating a load request and loading data.</summary>
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>Creates a data form load request for the associated data form.</summary>
		''' <param name="provider">An instance of a class that will generate the wrapping request object.</param>
		''' <returns>The <see cref="Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest" /> for which to create data.</returns>
		Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
			' The request is bound to SpecId only. The caller still has to set RecordID before
			' loading.
			Return DataFormServices.CreateDataFormLoadRequest(provider, SpecId)
		End Function

		''' <summary>Loads the data populated in the <see cref="Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipGroupToGroupEditFormData" /> data form.</summary>
		''' <param name="provider">An instance of a class that provides infrastructure for the Web API.</param>
		''' <param name="recordID">The ID of the record to load.</param>
		''' <returns>The data form data.</returns>
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As RelationshipGroupToGroupEditFormData
			Dim request = CreateLoadRequest(provider)
			' The record ID is the only value set here. Every other request setting comes from
			' CreateLoadRequest.
			request.RecordID = recordID
			Return LoadData(provider, request)
		End Function

		''' <summary>Loads the data populated in the <see cref="Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipGroupToGroupEditFormData" /> data form.</summary>
		''' <param name="provider">An instance of a class that provides infrastructure for the Web API.</param>
		''' <param name="request">An instance that represents the loadRequest for the <see cref="Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipGroupToGroupEditFormData" /> data form.</param>
		''' <returns>The data form data.</returns>
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As RelationshipGroupToGroupEditFormData
			' The type argument sets the class the reply is returned as, independent of the form
			' named by the request's SpecId.
			Return DataFormServices.GetFormData(Of RelationshipGroupToGroupEditFormData)(provider, request)
		End Function
	End Class
End Namespace
