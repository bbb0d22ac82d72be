' Supplies the fixed form identifier for adding an attribute category and loads that form's
' starting data from the web service. CreateLoadRequest builds a load request tied to the
' identifier. The one-argument LoadData builds such a request and passes it to the two-argument
' LoadData, which fetches the data typed as AttributeCategoryAddFormData.
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.AttributeCategory
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class AttributeCategoryAddForm
    Private Shared ReadOnly _specId As New Guid("{00b1e5ac-ed09-48f0-9b1d-d98ad02fb0c7}")
    
    ''' <summary>
    ''' The private constructor blocks instances, so every member is reached through the class name.
    ''' </summary>
    Private Sub New()
    End Sub
    
    Public Shared ReadOnly Property SpecId As Guid
      Get
        Return _specId
      End Get
    End Property
    
    Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
      Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function
    
    Public Overloads Shared Function LoadData(provider As DorveTecWebServiceProvider) As AttributeCategoryAddFormData
      Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
        
      Return LoadData(provider, request)
    End Function
    
    ''' <summary>
    ''' Callers can build the request with CreateLoadRequest, adjust it, and then pass it here.
    ''' </summary>
    Public Overloads Shared Function LoadData(provider As DorveTecWebServiceProvider, request As ServiceProxy.DataFormLoadRequest) As AttributeCategoryAddFormData
      Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of AttributeCategoryAddFormData)(provider, request)
    End Function
  End Class
End Namespace
