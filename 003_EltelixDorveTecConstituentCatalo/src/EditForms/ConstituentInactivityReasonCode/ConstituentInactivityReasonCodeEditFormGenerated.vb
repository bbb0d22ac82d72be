' Loads and saves one inactivity reason code entry, a code with its description, through the web
' service data-form API. ConstituentInactivityReasonCodeEditForm builds a load request stamped
' with SpecId, adds the record ID and gets a typed ConstituentInactivityReasonCodeEditFormData
' from DataFormServices.GetFormData. The data class copies CODE and DESCRIPTION in from a
' DataFormItem in SetValues and out again in BuildDataFormItemForSave, and DataFormInstanceID
' links it back to the same SpecId.
#Region "Using directives"
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.ComponentModel
#End Region

Namespace EditForms.ConstituentInactivityReasonCode

  <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class ConstituentInactivityReasonCodeEditForm

    Private Shared ReadOnly _specId As Guid

    Private Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Used both in CreateLoadRequest and in the data class's DataFormInstanceID, keeping loads and
    ''' saves on one form.
    ''' </summary>
    Public Shared ReadOnly Property SpecId() As Guid
      Get
        Return _specId
      End Get
    End Property

    ''' <summary>Create a new DataFormLoadRequest that has been populated with
    ''' the ID for this form.</summary>
    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) _
                                             As DataFormLoadRequest
      Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    ''' <summary>Load data given a record ID.</summary>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, _
                                    ByVal recordID As String) As ConstituentInactivityReasonCodeEditFormData
      ' Builds the request here, then lets the request overload perform the fetch.
      Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
      request.RecordID = recordID
      Return LoadData(provider, request)
    End Function

    ''' <summary>Load data given a load request.</summary>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, _
                                    ByVal request As DataFormLoadRequest) As ConstituentInactivityReasonCodeEditFormData
      ' The request passed in is used unchanged, so it must already hold the form and record IDs.
      Return DataFormServices.GetFormData(Of ConstituentInactivityReasonCodeEditFormData)(provider, request)
    End Function

  End Class

  <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class ConstituentInactivityReasonCodeEditFormData : Inherits EditFormData

    Private _CODE As String

    Private _DESCRIPTION As String

    Public Sub New()
      ' No record ID yet, for a new entry.
      MyBase.New(Nothing)
    End Sub

    Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
      ' The record ID comes from request before reply is checked, so request must be supplied; a
      ' Nothing reply or item leaves both fields Nothing.
      MyBase.New(request.RecordID)
      If (Not (reply) Is Nothing _
                  AndAlso Not (reply.DataFormItem) Is Nothing) Then
        SetValues(reply.DataFormItem)
      End If
    End Sub

    Public Sub New(ByVal dfi As DataFormItem)
      ' Nothing is ignored, leaving both fields unset.
      If (Not (dfi) Is Nothing) Then
        SetValues(dfi)
      End If
    End Sub

    Public Sub New(ByVal dataFormItemXml As String)
      ' The XML goes to the base class's string overload rather than the DataFormItem override
      ' below.
      MyBase.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    Public Property CODE() As String
      Get
        Return _CODE
      End Get
      Set(ByVal value As String)
        _CODE = value
      End Set
    End Property

    Public Property DESCRIPTION() As String
      Get
        Return _DESCRIPTION
      End Get
      Set(ByVal value As String)
        _DESCRIPTION = value
      End Set
    End Property

    Public Overrides ReadOnly Property DataFormInstanceID() As Guid
      Get
        Return ConstituentInactivityReasonCodeEditForm.SpecId
      End Get
    End Property

    ''' <summary>Dehydrates this strongly typed class to a DataFormItem.</summary>
    Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Return BuildDataFormItemForSave()
    End Function

    Friend Sub SetValues(ByVal dfi As DataFormItem)

      Dim sortableDateValue_CreatedTime As Object = Nothing

      Dim dataFormFieldValue_LastActionTakenDate As DataFormFieldValue = Nothing

      Dim tmp_CODE As String = Nothing
      ' A key absent from the item keeps the property's current value, so SetValues on an existing
      ' object only overwrites what the item carries.
      If dfi.TryGetValueForPropertyAssignment("CODE", tmp_CODE) Then
        Me.CODE = tmp_CODE
      End If

      Dim tmp_DESCRIPTION As String = Nothing
      If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", tmp_DESCRIPTION) Then
        Me.DESCRIPTION = tmp_DESCRIPTION
      End If

    End Sub

    ''' <summary>
    ''' Both fields are saved; either one that is Nothing is left out of the item rather than
    ''' written as empty.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataFormItem
      Dim dfi As New DataFormItem()
      Dim tmp As Object = Nothing
      tmp = CODE
      dfi.SetValueIfNotNull("CODE", tmp)
      tmp = DESCRIPTION
      dfi.SetValueIfNotNull("DESCRIPTION", tmp)
      Return dfi
    End Function

    ''' <summary>
    ''' Base-class refreshes reuse the constructors' mapping through SetValues.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
      SetValues(dataFormItem)
    End Sub

  End Class

End Namespace
