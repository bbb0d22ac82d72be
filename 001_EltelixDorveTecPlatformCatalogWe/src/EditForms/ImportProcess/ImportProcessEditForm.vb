' Loads the import process edit form by its fixed spec Guid. CreateLoadRequest builds a request
' for that spec through DataFormServices. The record-ID LoadData fills in RecordID and passes the
' request to the request overload, which asks DataFormServices.GetFormData for an
' ImportProcessEditFormData. The constructor is private and every member is shared.
Option Strict On
Option Explicit On
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports System.Runtime.CompilerServices
Imports System.Xml.Serialization
Imports Eltelix.DorveTec.WebAPI.Metadata

Namespace EditForms.ImportProcess

''' <summary>Edit form strong class.</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ImportProcessEditForm
  Private Sub New()
  End Sub
  ''' <summary>
  ''' Spec Guid put into each request CreateLoadRequest builds; a request passed straight to the
  ''' request overload of LoadData carries whatever spec its builder chose.
  ''' </summary>
  Private Shared ReadOnly _specId As Guid = New Guid("fe6181b2-a46e-4b61-8d24-d68044aa29c6")
  
  ''' <summary>Id of the spec used to load and save records.</summary>
  Public Shared ReadOnly Property SpecId As Guid
    Get
      Return _specId
    End Get
  End Property

  ''' <summary>Creates a request for a data form.</summary>
  Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
    Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
  End Function

  ''' <summary>Returns a ImportProcessEditFormData object.</summary>
  Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As ImportProcessEditFormData
    Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
    request.RecordID = recordID
    Return LoadData(provider, request)
  End Function

  ''' <summary>Returns a ImportProcessEditFormData object.</summary>
  Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ImportProcessEditFormData
    Return DataFormServices.GetFormData(Of ImportProcessEditFormData)(provider, request)
  End Function

End Class

End Namespace
