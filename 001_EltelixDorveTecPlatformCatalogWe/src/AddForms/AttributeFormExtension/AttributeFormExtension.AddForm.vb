' Supplies the fixed form identifier for adding an attribute form extension and loads that form's
' starting data from the web service. CreateLoadRequest builds a load request tied to the
' identifier. The one-argument LoadData builds such a request and passes it to the two-argument
' LoadData, which fetches the data typed as AttributeFormExtensionAddFormData.
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.AttributeFormExtension
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class AttributeFormExtensionAddForm
    Private Shared ReadOnly _specId As New Guid("{87a6ca15-fe8f-42f3-8b05-9b48c1de6ac1}")
    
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
    
    Public Overloads Shared Function LoadData(provider As DorveTecWebServiceProvider) As AttributeFormExtensionAddFormData
      Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
        
      Return LoadData(provider, request)
    End Function
    
    ''' <summary>
    ''' Accepts a request from CreateLoadRequest, which the caller may adjust before this call.
    ''' </summary>
    Public Overloads Shared Function LoadData(provider As DorveTecWebServiceProvider, request As ServiceProxy.DataFormLoadRequest) As AttributeFormExtensionAddFormData
      Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of AttributeFormExtensionAddFormData)(provider, request)
    End Function
  End Class
End Namespace
