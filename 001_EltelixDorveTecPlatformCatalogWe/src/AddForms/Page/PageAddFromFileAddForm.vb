' Static entry point for loading the page-from-file add form. The shared spec ID identifies the
' form, and CreateLoadRequest builds a request for it from the provider. LoadData then sends that
' request through DataFormServices.GetFormData and returns a typed PageAddFromFileAddFormData.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System
Namespace AddForms.Page
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class PageAddFromFileAddForm
	Private Shared ReadOnly _specId As System.Guid

	''' <summary>
	''' The private constructor stops the class from being instantiated, since every member is
	''' Shared.
	''' </summary>
	Private Sub New()
		MyBase.New
	End Sub


    Public Shared ReadOnly Property SpecId As Guid
        Get
            Return _specId
        End Get
    End Property


    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

	Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As PageAddFromFileAddFormData
		Dim request As DataFormLoadRequest = AddForms.Page.PageAddFromFileAddForm.CreateLoadRequest(provider)
		Return AddForms.Page.PageAddFromFileAddForm.LoadData(provider, request)
	End Function


	''' <summary>
	''' Taking a prepared request lets a caller change it after CreateLoadRequest and before
	''' loading.
	''' </summary>
	Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As PageAddFromFileAddFormData
		Return DataFormServices.GetFormData(Of PageAddFromFileAddFormData)(provider, request)
	End Function

End Class
End Namespace
