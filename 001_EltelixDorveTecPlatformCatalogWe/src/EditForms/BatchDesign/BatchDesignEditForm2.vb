' Loads one record's edit-form data through the web service: a request is built for this form's
' spec identifier, given a record ID, and passed to DataFormServices, which returns a typed
' BatchDesignEditForm2Data.
#Region "Namespaces"

Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

#End Region

Namespace EditForms.BatchDesign

#Region "BatchDesignEditForm2"

<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BatchDesignEditForm2

  ''' <summary>
  ''' Private, so the class only holds shared members.
  ''' </summary>
  Private Sub New()
    ' No one creates instances of this class.
  End Sub

  ''' <summary>
  ''' The spec identifier that every load request built here targets.
  ''' </summary>
  Private Shared ReadOnly _specId As Guid

  Public Shared ReadOnly Property SpecId As Guid
    Get
      Return _specId
    End Get
  End Property

  Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
    Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
  End Function

  Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordID As String) As BatchDesignEditForm2Data
    Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
    ' The record ID selects which record loads before the request goes to the other overload.
    request.RecordID = recordID
    Return LoadData(provider, request)
  End Function

  Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As BatchDesignEditForm2Data
    ' Callers can pass a request they have already set up here.
    Return DataFormServices.GetFormData(Of BatchDesignEditForm2Data)(provider, request)
  End Function

End Class

#End Region

End Namespace
