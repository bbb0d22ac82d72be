' Serves as the static entry point for loading a country address format add form.
' CreateLoadRequest builds a DataFormServices request bound to SpecId. LoadData sends that request
' and returns the reply as CountryAddressFormatAddFormData. The private constructor stops
' instances from being created.
Namespace AddForms.CountryAddressFormat
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class CountryAddressFormatAddForm
	
	'*
	'* Constructor
	'*
	Private Sub New()
		MyBase.New
	End Sub
	
    Private Shared ReadOnly _specId As System.Guid
    Public Shared ReadOnly Property SpecId() As System.Guid
        Get
            Return _specId
        End Get
    End Property
		
	'*
	'* Shared methods
	'*
	Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
		Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
	End Function
	
	Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As CountryAddressFormatAddFormData
		Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
		' This overload is a shorthand. Call the two-argument overload when the request needs
		' changes before it is sent.
		Return LoadData(provider, request)
	End Function
	
	Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As CountryAddressFormatAddFormData
		Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of CountryAddressFormatAddFormData)(provider, request)
	End Function
	
End Class
End Namespace
