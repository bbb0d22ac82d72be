' A web add form is handled by two classes: a static helper that holds the form's spec id and
' fetches its data, and a data class holding the correspondence code, sent date and comments.
' Loading runs through CreateLoadRequest, an optional ContextRecordID and GetFormData, which
' returns a filled data object. Saving runs through ToDataFormItem, which packs the properties
' into a new DataFormItem. DataFormInstanceID reports the same spec id, so loading and saving
' refer to one form.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Forms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms


Namespace AddForms.ConstituentCorrespondence
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentCorrespondenceAddForm

    ''' <summary>
    ''' Every request built here reads this value, and so does the data class's DataFormInstanceID,
    ''' so changing it changes which form both sides address.
    ''' </summary>
    Private Shared ReadOnly _specId As System.Guid = New System.Guid("{0f566447-b149-4ec6-ab78-97c9b4c731f8}")

    Private Sub New()
    End Sub

    Public Shared ReadOnly Property SpecId() As System.Guid
      Get
        Return _specId
      End Get
    End Property

    ''' <summary>
    ''' The returned request is tied to the spec id only; callers may add a context record before
    ''' passing it to the request overload of LoadData.
    ''' </summary>
    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
      Dim dataFormRequest As DataFormLoadRequest = Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, ConstituentCorrespondenceAddForm._specId)
      Return dataFormRequest
    End Function

    ''' <summary>
    ''' It builds the request, stamps ContextRecordID with the given id and hands off to the request
    ''' overload, so both overloads end in the same fetch.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As ConstituentCorrespondenceAddFormData
      Dim dataFormRequest As DataFormLoadRequest = ConstituentCorrespondenceAddForm.CreateLoadRequest(provider)
      dataFormRequest.ContextRecordID = contextRecordId
      Return ConstituentCorrespondenceAddForm.LoadData(provider, dataFormRequest)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ConstituentCorrespondenceAddFormData
      Dim formData As ConstituentCorrespondenceAddFormData = Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of ConstituentCorrespondenceAddFormData)(provider, request)
      Return formData
    End Function

  End Class

  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentCorrespondenceAddFormData
    Inherits Eltelix.DorveTec.WebAPI.AddFormData


    Private _CORRESPONDENCECODEID As System.Nullable(Of System.Guid)
    Private _DATESENT As System.Nullable(Of Date)
    Private _COMMENTS As String

    Public Sub New()
    End Sub

    ''' <summary>
    ''' A missing reply, or one without a DataFormItem, is not treated as an error; the properties
    ''' simply stay Nothing.
    ''' </summary>
    Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
      If (reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing) Then
        Me.SetValues(reply.DataFormItem)
      End If
    End Sub

    Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Me.SetValues(dfi)
    End Sub

    ''' <summary>
    ''' The XML text is passed to a string overload of SetValuesFromDataFormItem rather than parsed
    ''' in this class.
    ''' </summary>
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
        Return ConstituentCorrespondenceAddForm.SpecId
      End Get
    End Property

    Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Return Me.BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Each field is copied on its own. A field the item can't supply leaves its property as it
    ''' was, so calling this on a filled object updates it rather than clearing it. A null item
    ''' changes nothing.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      If (dfi Is Nothing) Then
        Exit Sub
      End If

      Dim tmpObj As Object = Nothing
      Dim tmpDataFormFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
      Dim tmpString As String = Nothing
      Dim tmpGuid As System.Guid = Guid.Empty

      ' The value is read into a plain Guid, so every successful read leaves the property with
      ' HasValue True.
      If (dfi.TryGetValueForPropertyAssignment("CORRESPONDENCECODEID", tmpGuid)) Then
        CORRESPONDENCECODEID = tmpGuid
      End If

      ' The date is read as a Nullable(Of Date) and copied exactly as read.
      Dim tmpNullableDate As System.Nullable(Of Date)
      If (dfi.TryGetValueForPropertyAssignment("DATESENT", tmpNullableDate)) Then
        DATESENT = tmpNullableDate
      End If

      ' The string is cleared before the read so no earlier value can carry into COMMENTS.
      tmpString = Nothing
      If (dfi.TryGetValueForPropertyAssignment("COMMENTS", tmpString)) Then
        COMMENTS = tmpString
      End If

    End Sub

    ' Generate proper data form item for save from form data using appropriate set value functions.  This function should be called before saving
    ' the data for the add form.
    Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      ' A new item is built on each call. Boxing an empty Nullable yields Nothing, so an unset
      ' Guid or date reaches SetValueIfNotNull as Nothing, just as a Nothing string does.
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

    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Me.SetValues(dataFormItem)
    End Sub

  End Class
End Namespace
