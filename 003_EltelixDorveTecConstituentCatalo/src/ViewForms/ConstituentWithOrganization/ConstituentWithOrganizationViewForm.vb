' Defines how to load a view form that reports whether a matching gift relationship exists, and
' the object that holds that single flag. MatchingGiftRelationshipExistsViewForm is a static entry
' point: LoadData by record id builds a request from the fixed spec id and passes it to the
' request overload. That overload asks DataFormServices for a filled data object. The data class
' reads the one field in SetValues and reports the same spec id through DataFormInstanceID.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.ConstituentWithOrganization

  <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class MatchingGiftRelationshipExistsViewForm
    Private Shared ReadOnly _specId As System.Guid = New System.Guid("3387f390-1747-41a2-a5fb-1186b01fd004")
    Private Sub New()
    End Sub
    Public Shared ReadOnly Property SpecId() As System.Guid
      Get
        Return MatchingGiftRelationshipExistsViewForm._specId
      End Get
    End Property
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
      Return DataFormServices.CreateDataFormLoadRequest(provider, MatchingGiftRelationshipExistsViewForm._specId)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As MatchingGiftRelationshipExistsViewFormData
      ' The id is checked first, so a value ValidateRecordId rejects never becomes a request.
      DataFormServices.ValidateRecordId(recordId)
      Dim request As ServiceProxy.DataFormLoadRequest = MatchingGiftRelationshipExistsViewForm.CreateRequest(provider)
      request.RecordID = recordId
      Return MatchingGiftRelationshipExistsViewForm.LoadData(provider, request)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As MatchingGiftRelationshipExistsViewFormData
      Return DataFormServices.GetFormData(Of MatchingGiftRelationshipExistsViewFormData)(provider, request)
    End Function
  End Class

  <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class MatchingGiftRelationshipExistsViewFormData
    Inherits Eltelix.DorveTec.WebAPI.ViewFormData

    Private _MATCHINGGIFTRELATIONSHIPEXISTS As System.Nullable(Of Boolean)

    ''' <summary>
    ''' Three states are possible: Nothing when the form has not supplied the field, otherwise True
    ''' or False.
    ''' </summary>
    Public Property MATCHINGGIFTRELATIONSHIPEXISTS() As System.Nullable(Of Boolean)
      Get
        Return _MATCHINGGIFTRELATIONSHIPEXISTS
      End Get
      Set(ByVal value As System.Nullable(Of Boolean))
        _MATCHINGGIFTRELATIONSHIPEXISTS = value
      End Set
    End Property

    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' A null reply or a missing DataFormItem leaves the flag as Nothing rather than raising an
    ''' error.
    ''' </summary>
    Public Sub New(ByVal reply As ServiceProxy.DataFormLoadReply)
      If reply IsNot Nothing Then
        If reply.DataFormItem IsNot Nothing Then
          Me.SetValues(reply.DataFormItem)
        End If
      End If
    End Sub

    Public Sub New(ByVal dataFormItemXml As String)
      Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
      Get
        Return MatchingGiftRelationshipExistsViewForm.SpecId
      End Get
    End Property

    Friend Sub SetValues(ByVal dfi As DataFormItem)

      Dim dfv As DataFormFieldValue = Nothing
      Dim value As Object = Nothing
      Dim boolValue As Boolean = Nothing

      value = Nothing
      dfv = Nothing
      ' The flag is read through a plain Boolean, so a successful lookup always stores True or
      ' False. It stays Nothing only when the field is absent on a new object.
      boolValue = False
      If dfi.TryGetValueForPropertyAssignment("MATCHINGGIFTRELATIONSHIPEXISTS", boolValue) Then
        Me.MATCHINGGIFTRELATIONSHIPEXISTS = boolValue
      End If

    End Sub

    ''' <summary>
    ''' Copies values from the data form instance.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
      Me.SetValues(dataFormItem)
    End Sub

  End Class

End Namespace
