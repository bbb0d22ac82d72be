' Loads the saved automatch configuration edit form through DataFormServices. CreateLoadRequest
' builds a request keyed by the shared SpecId, the recordID overload of LoadData stamps a record
' ID onto that request, and the request overload turns the service reply into an
' AutoMatchConfigurationEditDataFormData. The type only has shared members and a private
' constructor, so it is used without an instance.
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.ConstituentDuplicateSearchSettings
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class AutoMatchConfigurationEditDataForm

		Private Sub New()
		End Sub

		Private Shared ReadOnly _specId As Guid
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property
		''' <summary>
		''' Creates a DataFormLoadRequest instance that may be passed to an instance of DataFormEditService.Load.
		''' </summary>
		Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		''' <summary>
		''' Convenience path: builds the request with CreateLoadRequest, sets RecordID, then hands
		''' off to the request overload, so both overloads end in the same GetFormData call.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As AutoMatchConfigurationEditDataFormData
			Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
			request.RecordID = recordID
			Return LoadData(provider, request)
		End Function

		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As AutoMatchConfigurationEditDataFormData
			Dim d As AutoMatchConfigurationEditDataFormData = DataFormServices.GetFormData(Of AutoMatchConfigurationEditDataFormData)(provider, request)
			Return d
		End Function

	End Class
End Namespace
