Option Strict On
Option Explicit On

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports BBAF = Eltelix.DorveTec
Imports tsvc = Eltelix.DorveTec.WebAPI.ServiceProxy
Imports dfi = Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.BatchConstituentUpdate

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentUpdateBatchAddressValidationEditDataForm

  ''' <summary>
  ''' Backs SpecId. CreateLoadRequest stamps this value on every request, and the data class returns
  ''' it as its DataFormInstanceID, so loads and saves name the same form.
  ''' </summary>
  Private Shared ReadOnly _specId As System.Guid

  'hide constructor (already supplied, but making it private is more descriptive)
  Private Sub New()
  End Sub

  ''' <summary>
  ''' The DataFormID Guid for the ConstituentUpdateBatchAddressValidationEditForm edit form.
  ''' </summary>
  Public Shared ReadOnly Property SpecId As System.Guid
    Get
      Return _specId
    End Get
  End Property

  ''' <summary>
  ''' Create an app-specific dataform load request instance.
  ''' </summary>
  Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As tsvc.DataFormLoadRequest
    Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
  End Function

  ''' <summary>
  ''' Loads the ConstituentUpdateBatchAddressValidationEditDataFormData for a specific record.
  ''' </summary>
  Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As ConstituentUpdateBatchAddressValidationEditDataFormData
    ' The request is built with SpecId already set, which meets the rule on the request overload.
    ' Only RecordID is added here.
    Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
    ' recordID is passed through as given and is not checked for Nothing or empty.
    request.RecordID = recordID
    Return LoadData(provider, request)
  End Function

  ''' <summary>
  ''' Loads the ConstituentUpdateBatchAddressValidationEditDataFormData using the supplied request.  The request's
  ''' DataFormID must be set to SpecId.
  ''' </summary>
  Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As ConstituentUpdateBatchAddressValidationEditDataFormData
    Return DataFormServices.GetFormData(Of ConstituentUpdateBatchAddressValidationEditDataFormData)(provider, request)
  End Function

End Class

End Namespace
