' A static loader and a data class carry a correspondence code, a sent date and comments, but they
' are bound to a separate spec id, so their load requests and DataFormInstanceID name a different
' form from ConstituentCorrespondenceAddForm. On load, data goes from the request through
' GetFormData into SetValues. On save, the properties go through BuildDataFormItemForSave into a
' fresh DataFormItem.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Forms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms


Namespace AddForms.ConstituentCorrespondence
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentCorrespondenceAddForm2

    ''' <summary>
    ''' CreateLoadRequest and DataFormInstanceID both read this value, so the form a request loads
    ''' and the form a saved item names stay the same.
    ''' </summary>
    Private Shared ReadOnly _specId As System.Guid = New System.Guid("{A5FE96C7-A052-47AF-9444-5DFA83F1806A}")

    Private Sub New()
    End Sub

    Public Shared ReadOnly Property SpecId() As System.Guid
      Get
        Return _specId
      End Get
    End Property

    ''' <summary>
    ''' The request is tied to the spec id only; no context record is set here.
    ''' </summary>
    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
      Dim dataFormRequest As DataFormLoadRequest = Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, ConstituentCorrespondenceAddForm2._specId)
      Return dataFormRequest
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As ConstituentCorrespondenceAddForm2Data
      Dim dataFormRequest As DataFormLoadRequest = ConstituentCorrespondenceAddForm2.CreateLoadRequest(provider)
      ' ContextRecordID is set after the request is created and before the fetch, so the fetch
      ' carries the given record id.
      dataFormRequest.ContextRecordID = contextRecordId
      Return ConstituentCorrespondenceAddForm2.LoadData(provider, dataFormRequest)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ConstituentCorrespondenceAddForm2Data
      ' GetFormData is generic over the data class, so the result comes back already typed as
      ' ConstituentCorrespondenceAddForm2Data.
      Dim formData As ConstituentCorrespondenceAddForm2Data = Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of ConstituentCorrespondenceAddForm2Data)(provider, request)
      Return formData
    End Function

  End Class

  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentCorrespondenceAddForm2Data
    Inherits Eltelix.DorveTec.WebAPI.AddFormData


    Private _CORRESPONDENCECODEID As System.Nullable(Of System.Guid)
    Private _DATESENT As System.Nullable(Of Date)
    Private _COMMENTS As String

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Only the reply is read. With no reply, or no DataFormItem, the object keeps its default
    ''' Nothing values.
    ''' </summary>
    Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
      If (reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing) Then
        Me.SetValues(reply.DataFormItem)
      End If
    End Sub

    ''' <summary>
    ''' A null dfi is allowed: SetValues returns at once and the object stays empty.
    ''' </summary>
    Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Me.SetValues(dfi)
    End Sub

    Public Sub New(ByVal dataFormItemXml As String)
      Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    Public Property CORRESPONDENCECODEID() As System.Nullable(Of System.Guid)
      Get
        Return Me._CORRESPONDENCECODEID
      End Get

      Set(ByVal value As System.Nullable(Of System.Guid))
        Me._CORRESPONDENCECODEID = value
      End Set
    End Property

    Public Property DATESENT() As System.Nullable(Of Date)
      Get
        Return Me._DATESENT
      End Get

      Set(ByVal value As System.Nullable(Of Date))
        Me._DATESENT = value
      End Set
    End Property

    Public Property COMMENTS() As String
      Get
        Return Me._COMMENTS
      End Get

      Set(ByVal value As String)
        Me._COMMENTS = value
      End Set
    End Property


    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
      Get
        Return ConstituentCorrespondenceAddForm2.SpecId
      End Get
    End Property

    ''' <summary>
    ''' Saving always goes through BuildDataFormItemForSave, so the item reflects the property
    ''' values at the moment of the call.
    ''' </summary>
    Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Return Me.BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Fields are looked up by the key strings CORRESPONDENCECODEID, DATESENT and COMMENTS.
    ''' Changing a key here without changing it in BuildDataFormItemForSave would break the
    ''' load-and-save round trip.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      If (dfi Is Nothing) Then
        Exit Sub
      End If

      Dim tmpObj As Object = Nothing
      Dim tmpDataFormFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
      Dim tmpString As String = Nothing
      Dim tmpGuid As System.Guid = Guid.Empty

      ' For example, an item holding a Guid for CORRESPONDENCECODEID makes the property hold that
      ' Guid. An item without that field leaves the property as it was, which is Nothing on a
      ' fresh object.
      If (dfi.TryGetValueForPropertyAssignment("CORRESPONDENCECODEID", tmpGuid)) Then
        CORRESPONDENCECODEID = tmpGuid
      End If

      Dim tmpNullableDate As System.Nullable(Of Date)
      If (dfi.TryGetValueForPropertyAssignment("DATESENT", tmpNullableDate)) Then
        DATESENT = tmpNullableDate
      End If

      tmpString = Nothing
      If (dfi.TryGetValueForPropertyAssignment("COMMENTS", tmpString)) Then
        COMMENTS = tmpString
      End If

    End Sub

    ' Generate proper data form item for save from form data using appropriate set value functions.  This function should be called before saving
    ' the data for the add form.
    Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      ' Each property is boxed into tmpProperty before the call, so the nullable Guid and Date
      ' arrive as Object, and as Nothing when they have no value.
      Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
      Dim tmpProperty As Object = Nothing

      tmpProperty = CORRESPONDENCECODEID
      dfi.SetValueIfNotNull("CORRESPONDENCECODEID", tmpProperty)
      tmpProperty = DATESENT
      dfi.SetValueIfNotNull("DATESENT", tmpProperty)
      tmpProperty = COMMENTS
      dfi.SetValueIfNotNull("COMMENTS", tmpProperty)
      Return dfi
    End Function

    ''' <summary>
    ''' Base-class loading is routed into SetValues, including its null check.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Me.SetValues(dataFormItem)
    End Sub

  End Class
End Namespace
