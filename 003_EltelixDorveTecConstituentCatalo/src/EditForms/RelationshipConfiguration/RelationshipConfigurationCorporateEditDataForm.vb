#If Not EXCLUDE_WEB_FORM_CODE Then

Imports Eltelix.DorveTec.Metadata.XmlTypes

Namespace EditForms.RelationshipConfiguration
    '''
	''' <summary>
	''' The EditForm spec for Corporation RelationshipConfiguration
	''' </summary>
	''' <remarks>Form Spec Id 668460AD-7F4E-4F45-B658-E4E6D718F4C2</remarks>
    '''
 	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class RelationshipConfigurationCorporateEditDataForm
	    ''' <summary>
	    ''' The class is used only through shared members; the private constructor stops instances
	    ''' from being made.
	    ''' </summary>
	    Private Sub New()
	    End Sub

		''' <summary>
		''' This must match the spec ID the server holds for the corporate relationship
		''' configuration form; the same GUID appears in the class remarks.
		''' </summary>
		Private Shared ReadOnly _specId As New Guid("668460AD-7F4E-4F45-B658-E4E6D718F4C2")

	    '''
		''' The static strong GUID for this Spec.
		'''
	    Public Shared ReadOnly Property SpecId() As Guid
	        Get
				Return _specId
			End Get
	    End Property

		'''
		''' <summary>
	    ''' Loads and verifies the EditForm specification by SpecId and builds for it a DataFormLoadRequest
		''' </summary>
		''' <param name="provider">a valid DorveTecWebServiceProvider object</param>
		''' <returns>a DataFormLoadRequest object</returns>
		Public Shared Function CreateLoadRequest(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
			Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

	 	''' <summary>
	 	''' This sets only the record ID on a fresh request for this spec. Use the request overload
	 	''' for anything else.
	 	''' </summary>
	 	Public Shared Function LoadData(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordID As String) As RelationshipConfigurationCorporateEditDataFormData
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
			request.RecordID = recordID
			Return LoadData(provider, request)
		End Function

	 	Public Shared Function LoadData(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As RelationshipConfigurationCorporateEditDataFormData
			' The type argument decides which data class the reply becomes, so it must stay paired
			' with this spec.
			Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of RelationshipConfigurationCorporateEditDataFormData)(provider, request)
		End Function
	End Class
End Namespace
#End If
