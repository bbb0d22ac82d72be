' Static entry point for one view form: it holds the form's spec ID, builds a load request for
' that ID, and loads the reply as WorkflowDataSetsExistViewDataFormData. The single-argument
' LoadData builds the request itself, while the other overload sends a request the caller
' supplies.
Imports System.CodeDom.Compiler
Namespace ViewForms.TopLevel
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable class WorkflowDataSetsExistViewDataForm

  ''' <summary>
  ''' The private constructor means the class is never instantiated; only its shared members are
  ''' used.
  ''' </summary>
  Private Sub New()
    MyBase.New()
  End Sub

  ''' <summary>
  ''' The same GUID is returned as DataFormInstanceID by WorkflowDataSetsExistViewDataFormData,
  ''' which is how that data class is matched to this form.
  ''' </summary>
  Private Shared ReadOnly _specId As System.Guid = New System.Guid("119dc7c6-3727-42e0-9f0a-24a7441b1a71")

  Public Shared ReadOnly Property SpecId() As System.Guid
    Get
      Return _specId
    End Get
  End Property
  Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
    Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
  End Function


  Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As WorkflowDataSetsExistViewDataFormData
    Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateRequest(provider)
    Return LoadData(provider, request)
  End Function
          
  ''' <summary>
  ''' Accepts a request already built, for example by CreateRequest, and returns the reply typed as
  ''' the data class.
  ''' </summary>
  Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As WorkflowDataSetsExistViewDataFormData
      Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of WorkflowDataSetsExistViewDataFormData)(provider, request)
  End Function

End class
End Namespace
