' Three pairs of classes serve rollback delete forms for an address, an email address and a phone
' number. In each pair, the static class owns the spec id and fetches data for a context record.
' The data class carries a single nullable Guid, CONSTITUENTDATAREVIEWROLLBACKREASONID, which is
' read from the loaded DataFormItem and written back on save. The pairs share no state: each data
' class points at its own loader's SpecId, and that spec id is the only thing that sets the three
' forms apart.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Forms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms


Namespace AddForms.ConstituentDataReviewRollback
  ''' <summary>
  ''' This is the static-only access point for the address delete form; the private constructor
  ''' blocks instances, so callers use SpecId, CreateLoadRequest and LoadData directly.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentDataReviewAddressDeleteDataForm

    Private Shared ReadOnly _specId As System.Guid = New System.Guid("{da85d439-18bd-4e2e-a756-10c4d3de5f68}")

    Private Sub New()
    End Sub

    Public Shared ReadOnly Property SpecId() As System.Guid
      Get
        Return _specId
      End Get
    End Property

    ''' <summary>
    ''' The request carries only the spec id; a context record is added by the string overload of
    ''' LoadData or by the caller.
    ''' </summary>
    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
      Dim dataFormRequest As DataFormLoadRequest = Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, ConstituentDataReviewAddressDeleteDataForm._specId)
      Return dataFormRequest
    End Function

    ''' <summary>
    ''' For example, LoadData(provider, recordId) creates the request, sets ContextRecordID to
    ''' recordId and calls the request overload, which returns the typed data object.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As ConstituentDataReviewAddressDeleteDataFormData
      Dim dataFormRequest As DataFormLoadRequest = ConstituentDataReviewAddressDeleteDataForm.CreateLoadRequest(provider)
      dataFormRequest.ContextRecordID = contextRecordId
      Return ConstituentDataReviewAddressDeleteDataForm.LoadData(provider, dataFormRequest)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ConstituentDataReviewAddressDeleteDataFormData
      Dim formData As ConstituentDataReviewAddressDeleteDataFormData = Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of ConstituentDataReviewAddressDeleteDataFormData)(provider, request)
      Return formData
    End Function

  End Class

  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentDataReviewAddressDeleteDataFormData
    Inherits Eltelix.DorveTec.WebAPI.AddFormData


    ''' <summary>
    ''' This field holds the chosen rollback reason. It is Nothing until loaded or set, and it stays
    ''' Nothing if the loaded item lacks the field.
    ''' </summary>
    Private _CONSTITUENTDATAREVIEWROLLBACKREASONID As System.Nullable(Of System.Guid)

    Public Sub New()
    End Sub

    ''' <summary>
    ''' The request parameter is not read; only a non-null reply with a DataFormItem fills the
    ''' field.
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
    ''' The XML text goes to a string overload of SetValuesFromDataFormItem, not to the DataFormItem
    ''' override below.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
      Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    Public Property CONSTITUENTDATAREVIEWROLLBACKREASONID() As System.Nullable(Of System.Guid)
      Get
        Return Me._CONSTITUENTDATAREVIEWROLLBACKREASONID
      End Get

      Set(ByVal value As System.Nullable(Of System.Guid))
        Me._CONSTITUENTDATAREVIEWROLLBACKREASONID = value
      End Set
    End Property


    ''' <summary>
    ''' This returns the address loader's spec id, linking the data back to the form it was loaded
    ''' from.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
      Get
        Return ConstituentDataReviewAddressDeleteDataForm.SpecId
      End Get
    End Property

    Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Return Me.BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' With a single field there is only one lookup, and a failed lookup leaves the reason
    ''' unchanged rather than clearing it.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      If (dfi Is Nothing) Then
        Exit Sub
      End If

      Dim tmpObj As Object = Nothing
      Dim tmpDataFormFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
      Dim tmpGuid As System.Guid = Guid.Empty

      ' A successful read stores the Guid wrapped as a Nullable that has a value.
      If (dfi.TryGetValueForPropertyAssignment("CONSTITUENTDATAREVIEWROLLBACKREASONID", tmpGuid)) Then
        CONSTITUENTDATAREVIEWROLLBACKREASONID = tmpGuid
      End If

    End Sub

    ' Generate proper data form item for save from form data using appropriate set value functions.  This function should be called before saving
    ' the data for the add form.
    Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      ' A fresh item is built per call. When no reason is set, the boxed empty Nullable is Nothing
      ' by the time it reaches SetValueIfNotNull.
      Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
      Dim tmpProperty As Object = Nothing

      tmpProperty = CONSTITUENTDATAREVIEWROLLBACKREASONID
      dfi.SetValueIfNotNull("CONSTITUENTDATAREVIEWROLLBACKREASONID", tmpProperty)
      Return dfi
    End Function

    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Me.SetValues(dataFormItem)
    End Sub

  End Class
End Namespace
Namespace AddForms.ConstituentDataReviewRollback
  ''' <summary>
  ''' The email address delete form has the same structure; its spec id is the only thing that
  ''' separates it from the address and phone forms.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentDataReviewEmailAddressDeleteDataForm

    Private Shared ReadOnly _specId As System.Guid = New System.Guid("{502d2649-54a0-4c95-ad9a-cde639ed9ea4}")

    Private Sub New()
    End Sub

    Public Shared ReadOnly Property SpecId() As System.Guid
      Get
        Return _specId
      End Get
    End Property

    ''' <summary>
    ''' The request is tied to this form's spec id only; settings such as a context record come
    ''' afterwards.
    ''' </summary>
    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
      Dim dataFormRequest As DataFormLoadRequest = Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, ConstituentDataReviewEmailAddressDeleteDataForm._specId)
      Return dataFormRequest
    End Function

    ''' <summary>
    ''' ContextRecordID is set between building the request and fetching, so the fetch carries the
    ''' given record id.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As ConstituentDataReviewEmailAddressDeleteDataFormData
      Dim dataFormRequest As DataFormLoadRequest = ConstituentDataReviewEmailAddressDeleteDataForm.CreateLoadRequest(provider)
      dataFormRequest.ContextRecordID = contextRecordId
      Return ConstituentDataReviewEmailAddressDeleteDataForm.LoadData(provider, dataFormRequest)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ConstituentDataReviewEmailAddressDeleteDataFormData
      ' GetFormData(Of ...) returns the data already typed for this form.
      Dim formData As ConstituentDataReviewEmailAddressDeleteDataFormData = Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of ConstituentDataReviewEmailAddressDeleteDataFormData)(provider, request)
      Return formData
    End Function

  End Class

  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentDataReviewEmailAddressDeleteDataFormData
    Inherits Eltelix.DorveTec.WebAPI.AddFormData


    ''' <summary>
    ''' This single nullable Guid is the entire payload of this form's data.
    ''' </summary>
    Private _CONSTITUENTDATAREVIEWROLLBACKREASONID As System.Nullable(Of System.Guid)

    Public Sub New()
    End Sub

    ''' <summary>
    ''' If the reply or its DataFormItem is missing, the reason stays Nothing.
    ''' </summary>
    Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
      If (reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing) Then
        Me.SetValues(reply.DataFormItem)
      End If
    End Sub

    Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Me.SetValues(dfi)
    End Sub

    Public Sub New(ByVal dataFormItemXml As String)
      Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    Public Property CONSTITUENTDATAREVIEWROLLBACKREASONID() As System.Nullable(Of System.Guid)
      Get
        Return Me._CONSTITUENTDATAREVIEWROLLBACKREASONID
      End Get

      Set(ByVal value As System.Nullable(Of System.Guid))
        Me._CONSTITUENTDATAREVIEWROLLBACKREASONID = value
      End Set
    End Property


    ''' <summary>
    ''' This property points at the email form's spec id. Pointing it at another loader would make
    ''' saved items name a different form.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
      Get
        Return ConstituentDataReviewEmailAddressDeleteDataForm.SpecId
      End Get
    End Property

    Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Return Me.BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' A null input returns early, so callers can pass a missing item without checking first.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      If (dfi Is Nothing) Then
        Exit Sub
      End If

      Dim tmpObj As Object = Nothing
      Dim tmpDataFormFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
      Dim tmpGuid As System.Guid = Guid.Empty

      If (dfi.TryGetValueForPropertyAssignment("CONSTITUENTDATAREVIEWROLLBACKREASONID", tmpGuid)) Then
        CONSTITUENTDATAREVIEWROLLBACKREASONID = tmpGuid
      End If

    End Sub

    ' Generate proper data form item for save from form data using appropriate set value functions.  This function should be called before saving
    ' the data for the add form.
    Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      ' Only one key is written, and it must match the key SetValues reads for the value to
      ' survive a load and save.
      Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
      Dim tmpProperty As Object = Nothing

      tmpProperty = CONSTITUENTDATAREVIEWROLLBACKREASONID
      dfi.SetValueIfNotNull("CONSTITUENTDATAREVIEWROLLBACKREASONID", tmpProperty)
      Return dfi
    End Function

    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Me.SetValues(dataFormItem)
    End Sub

  End Class
End Namespace
Namespace AddForms.ConstituentDataReviewRollback
  ''' <summary>
  ''' The phone number delete loader exposes, like the other two, SpecId, CreateLoadRequest and two
  ''' LoadData overloads, all keyed to this spec id.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentDataReviewPhoneNumberDeleteDataForm

    Private Shared ReadOnly _specId As System.Guid = New System.Guid("{6d8f362d-41f2-4a1b-b8a1-62a8606d38f5}")

    Private Sub New()
    End Sub

    Public Shared ReadOnly Property SpecId() As System.Guid
      Get
        Return _specId
      End Get
    End Property

    ''' <summary>
    ''' The request starts with only the spec id set.
    ''' </summary>
    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
      Dim dataFormRequest As DataFormLoadRequest = Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, ConstituentDataReviewPhoneNumberDeleteDataForm._specId)
      Return dataFormRequest
    End Function

    ''' <summary>
    ''' Both overloads end in the request overload, so any change to how data is fetched belongs
    ''' there.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As ConstituentDataReviewPhoneNumberDeleteDataFormData
      Dim dataFormRequest As DataFormLoadRequest = ConstituentDataReviewPhoneNumberDeleteDataForm.CreateLoadRequest(provider)
      dataFormRequest.ContextRecordID = contextRecordId
      Return ConstituentDataReviewPhoneNumberDeleteDataForm.LoadData(provider, dataFormRequest)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ConstituentDataReviewPhoneNumberDeleteDataFormData
      Dim formData As ConstituentDataReviewPhoneNumberDeleteDataFormData = Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of ConstituentDataReviewPhoneNumberDeleteDataFormData)(provider, request)
      Return formData
    End Function

  End Class

  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentDataReviewPhoneNumberDeleteDataFormData
    Inherits Eltelix.DorveTec.WebAPI.AddFormData


    ''' <summary>
    ''' This reason stays Nothing until a load supplies it or a caller sets it.
    ''' </summary>
    Private _CONSTITUENTDATAREVIEWROLLBACKREASONID As System.Nullable(Of System.Guid)

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Only a non-null reply carrying a DataFormItem fills the reason; the request argument plays
    ''' no part.
    ''' </summary>
    Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
      If (reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing) Then
        Me.SetValues(reply.DataFormItem)
      End If
    End Sub

    Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Me.SetValues(dfi)
    End Sub

    Public Sub New(ByVal dataFormItemXml As String)
      Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    Public Property CONSTITUENTDATAREVIEWROLLBACKREASONID() As System.Nullable(Of System.Guid)
      Get
        Return Me._CONSTITUENTDATAREVIEWROLLBACKREASONID
      End Get

      Set(ByVal value As System.Nullable(Of System.Guid))
        Me._CONSTITUENTDATAREVIEWROLLBACKREASONID = value
      End Set
    End Property


    ''' <summary>
    ''' This returns the phone loader's spec id so the saved item names the form the data came from.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
      Get
        Return ConstituentDataReviewPhoneNumberDeleteDataForm.SpecId
      End Get
    End Property

    Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Return Me.BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' A failed lookup leaves the current reason in place, so repeated calls merge rather than
    ''' reset.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      If (dfi Is Nothing) Then
        Exit Sub
      End If

      Dim tmpObj As Object = Nothing
      Dim tmpDataFormFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
      Dim tmpGuid As System.Guid = Guid.Empty

      ' The value is read as a plain Guid, so a found value always gives the property HasValue
      ' True.
      If (dfi.TryGetValueForPropertyAssignment("CONSTITUENTDATAREVIEWROLLBACKREASONID", tmpGuid)) Then
        CONSTITUENTDATAREVIEWROLLBACKREASONID = tmpGuid
      End If

    End Sub

    ' Generate proper data form item for save from form data using appropriate set value functions.  This function should be called before saving
    ' the data for the add form.
    Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      ' The reason is boxed into tmpProperty; an unset reason is passed on as Nothing.
      Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
      Dim tmpProperty As Object = Nothing

      tmpProperty = CONSTITUENTDATAREVIEWROLLBACKREASONID
      dfi.SetValueIfNotNull("CONSTITUENTDATAREVIEWROLLBACKREASONID", tmpProperty)
      Return dfi
    End Function

    ''' <summary>
    ''' Loads started by the base class reach the same SetValues used by the constructors.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Me.SetValues(dataFormItem)
    End Sub

  End Class
End Namespace
