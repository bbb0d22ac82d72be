Option Explicit On
Option Strict On

Imports Eltelix.DorveTec.WebAPI


Namespace AddForms.Constituent

   <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class ConstituentUpdateBatchTemplateAddForm

      ''' <summary>
      ''' Identifies the server-side form spec. Every request from this class targets it, so it must
      ''' match the spec on the server.
      ''' </summary>
      Private Shared ReadOnly _specId As System.Guid = New System.Guid("632ac143-3d10-43b2-9794-7a384b7ab602")

      ''' <summary>
      ''' Private constructor, so the class cannot be instantiated and only its Shared members are
      ''' used.
      ''' </summary>
      Private Sub New()
      End Sub

      ''' <summary>
      ''' The server-side BizFx DataFormSpec Id that this client represents.
      ''' </summary>
      ''' <value>The spec id.</value>
      Public Shared ReadOnly Property SpecId() As Guid
         Get
            Return _specId
         End Get
      End Property

      ''' <summary>
      ''' Creates a set of data-bound field definitions based upon the BizFx DataFormSpec configured on the server
      ''' </summary>
      ''' <param name="provider">A reference to an initialized BBDorveTecWebServiceProvider client</param>
      ''' <returns>A fully-populated DataFormLoadRequest object that can subsequently be passed to the Web API for execution.</returns>
      Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
         Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
      End Function

      ''' <summary>
      ''' Executes the BizFx DataFormSpec configured on the server
      ''' </summary>
      ''' <param name="provider">A reference to an initialized BBDorveTecWebServiceProvider client</param>
      ''' <returns>A data object that can be used to access the data returned by the Web API from the BizFx DataFormSpec execution</returns>
      Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As ConstituentUpdateBatchTemplateAddFormData
         ' Builds a new request on every call. Use the two-argument overload to reuse a request or
         ' change it before it runs.
         Dim spec As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
         Return LoadData(provider, spec)
      End Function

      ''' <summary>
      ''' Executes the BizFx DataFormSpec configured on the server
      ''' </summary>
      ''' <param name="provider">A reference to an initialized BBDorveTecWebServiceProvider client</param>
      ''' <param name="request">The request that will be executed to load the form definition. It typically comes from a call to the CreateLoadRequest method of this class.</param>
      ''' <returns>A data object that can be used to access the data returned by the Web API from the BizFx DataFormSpec execution</returns>
      Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As ConstituentUpdateBatchTemplateAddFormData
         ' The type argument sets which data class the response is read into.
         Return DataFormServices.GetFormData(Of ConstituentUpdateBatchTemplateAddFormData)(provider, request)
      End Function

   End Class
End Namespace
