Option Strict Off

Imports System
Imports System.Xml.Serialization
Imports Eltelix.DorveTec.XmlTypes

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ValidationParameters
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.Country
	
	'''<summary>
	'''Provides access to the Form Data for CountryAddForm
	'''</summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class CountryAddForm
		
		''' <summary>
		''' Passed as the form ID in every request CreateLoadRequest builds, and returned by SpecId.
		''' </summary>
		Private Shared ReadOnly _specId As System.Guid
		
		''' <summary>
		''' Private so no instance can be made; all members are Shared.
		''' </summary>
		Private Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		'''The Data Form Instance ID of the CountryAddForm
		''' </summary>
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				Return _specId
			End Get
		End Property
		
		''' <summary>
		'''Creates a <see cref="Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest"/> to send to the <see cref="Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormService"/>.
		''' </summary>
		Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
			Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function
		
		'''<summary>
		'''Loads data for the <see cref="CountryAddForm_CS"/>.
		''' </summary>
		<System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Usage", "CA2214:DoNotCallOverridableMethodsInConstructors")>  _
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As CountryAddFormData
			' Builds a default request for this form and hands it to the two-argument overload.
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
			Return LoadData(provider, request)
		End Function
		
		''' <summary>
		''' Lets a caller change the request before sending it. GetFormData turns the reply into
		''' CountryAddFormData.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As CountryAddFormData
			Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of CountryAddFormData)(provider, request)
		End Function
	End Class
	
End Namespace
