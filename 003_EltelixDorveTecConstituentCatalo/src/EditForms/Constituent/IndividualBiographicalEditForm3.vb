' Offers only shared entry points for loading the edit form identified by _specId into an
' IndividualBiographicalEditForm3Data. A caller can take a bare request from CreateLoadRequest,
' fill it in and pass it to the request overload of LoadData. A caller can also hand a record ID
' to the other overload, which builds the request, sets RecordID and then takes the same path.
#Region " Auto-generated Form Class "
Option Explicit On
Option Strict On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms


Namespace EditForms.Constituent

  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class IndividualBiographicalEditForm3

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Fixed ID used by CreateLoadRequest and, through SpecId, by
    ''' IndividualBiographicalEditForm3Data.DataFormInstanceID.
    ''' </summary>
    Private Shared ReadOnly _specId As System.Guid = New System.Guid("{c7ce473d-de55-43a7-8ac3-d21b6506eed5}")
    Public Shared ReadOnly Property SpecId() As System.Guid
      Get
        Return _specId
      End Get
    End Property

    Public Shared Function CreateLoadRequest( _
      ByVal provider As DorveTecWebServiceProvider) _
      As DataFormLoadRequest

      Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    Public Shared Function LoadData( _
      ByVal provider As DorveTecWebServiceProvider, _
      ByVal recordID As String) _
      As IndividualBiographicalEditForm3Data

      Dim request As DataFormLoadRequest
      request = CreateLoadRequest(provider)
      request.RecordID = recordID
      Return LoadData(provider, request)
    End Function

    Public Shared Function LoadData( _
      ByVal provider As DorveTecWebServiceProvider, _
      ByVal request As DataFormLoadRequest) _
      As IndividualBiographicalEditForm3Data

      Return DataFormServices.GetFormData( _
        Of IndividualBiographicalEditForm3Data)(provider, request)
    End Function

  End Class

End Namespace

#End Region
