' Loads the data of one data form, identified by a fixed GUID, through the web service. A load
' request is built from the provider and that GUID, then handed with the provider to the form-data
' service, which returns the typed data.
Option Strict On
Option Explicit On
Option Infer Off

Imports System
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes


Namespace AddForms.CorrespondenceProcess

  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class CorrespondenceProcessAddForm3

    ''' <summary>
    ''' Private so the class cannot be instantiated; all members are shared.
    ''' </summary>
    Private Sub New()
    End Sub

    Private Shared ReadOnly _specId As New System.Guid("077ff1e0-5d35-43fb-8c1e-b4a0409bc1af")
    Public Shared ReadOnly Property SpecId() As System.Guid
      Get
        Return _specId
      End Get
    End Property

    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
      Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As CorrespondenceProcessAddForm3Data
      Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
      ' Delegates to the two-argument overload, so both load paths use the same retrieval.
      Return LoadData(provider, request)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As CorrespondenceProcessAddForm3Data
      Return DataFormServices.GetFormData(Of CorrespondenceProcessAddForm3Data)(provider, request)
    End Function

  End Class
End Namespace
