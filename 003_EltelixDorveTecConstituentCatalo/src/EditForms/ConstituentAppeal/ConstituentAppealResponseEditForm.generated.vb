' Gives shared entry points for loading the constituent appeal response edit form's data from the
' web service, keyed by the form's spec ID.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.ConstituentAppeal

  <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class ConstituentAppealResponseEditForm
    Private Shared ReadOnly _specId As System.Guid
    ''' <summary>
    ''' The private constructor keeps the class from being instantiated, and every member is Shared.
    ''' </summary>
    Private Sub New()
      '--not constructable
    End Sub

    Public Shared ReadOnly Property SpecId() As System.Guid
      Get
        Return _specId
      End Get
    End Property

    Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
      Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    ''' <summary>
    ''' This overload builds a request for this form, sets the record to load, and delegates to the
    ''' request overload, where DataFormServices.GetFormData fetches and builds the typed data.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As ConstituentAppealResponseEditFormData
      Dim req As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
      req.RecordID = recordID
      Return LoadData(provider, req)
    End Function

    Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As ConstituentAppealResponseEditFormData
      Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of ConstituentAppealResponseEditFormData)(provider, request)
    End Function

  End Class

End Namespace
