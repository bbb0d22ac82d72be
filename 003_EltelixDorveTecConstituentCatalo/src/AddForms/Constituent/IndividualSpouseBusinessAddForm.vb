#If Not DesignMode Then
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace AddForms.Constituent

''' <summary>
''' Class containing the data form ID for the add form.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class IndividualSpouseBusinessAddForm
	''' <summary>
	''' Only shared members are exposed, so the private constructor prevents instances.
	''' </summary>
	Private Sub New()
	End Sub

	''' <summary>
	''' Gets the SPEC ID for the add form.
	''' </summary>
	''' <value>The SPEC ID for the add form.</value>
	Public Shared ReadOnly Property SpecId() As Guid
		Get
			Return _specId
		End Get
	End Property
	''' <summary>
	''' Fixed spec ID that every load request from this class is built against.
	''' </summary>
	Private Shared ReadOnly _specId As Guid = New Guid("6E75B2A3-CAC3-4ACB-9F05-119EAFA45C0E")


	''' <summary>
	''' Organizes the generation of a DataFormLoadRequest.
	''' </summary>
	''' <returns>A DataFormLoadRequest.</returns>
	Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
		' The request targets this form's spec ID; callers can adjust it before passing it to
		' LoadData.
		Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
	End Function

	''' <summary>
	''' Loads the data for this form and returns it in a form data object.
	''' </summary>
	''' <param name="provider">The DorveTecWebServiceProvider providing the web services.</param>
	''' <returns>The form data.</returns>
	Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As IndividualSpouseBusinessAddFormData
		Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
		Return LoadData(provider, request)
	End Function

	''' <summary>
	''' Use this overload to load with a request that was built or customised separately.
	''' </summary>
	Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As IndividualSpouseBusinessAddFormData
		Return DataFormServices.GetFormData(Of IndividualSpouseBusinessAddFormData)(provider, request)
	End Function

End Class
End Namespace
#End If
