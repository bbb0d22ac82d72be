' An add form for a rollback reason carries two strings, CODE and DESCRIPTION. Unlike the rollback
' delete forms, LoadData here has no context-record overload, so the built request carries only
' the spec id. The data class maps both strings from the loaded DataFormItem in SetValues and
' writes them back under the same keys in BuildDataFormItemForSave.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Forms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms


Namespace AddForms.ConstituentDataReviewRollbackReason
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentDataReviewRollbackReasonAddForm

    ''' <summary>
    ''' CreateLoadRequest and, through SpecId, DataFormInstanceID both read this value, so loading
    ''' and saving name one form.
    ''' </summary>
    Private Shared ReadOnly _specId As System.Guid = New System.Guid("{e526e114-b1c1-4a8f-a612-33cfcc7a5496}")

    Private Sub New()
    End Sub

    Public Shared ReadOnly Property SpecId() As System.Guid
      Get
        Return _specId
      End Get
    End Property

    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
      Dim dataFormRequest As DataFormLoadRequest = Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, ConstituentDataReviewRollbackReasonAddForm._specId)
      Return dataFormRequest
    End Function

    ''' <summary>
    ''' ContextRecordID is never set on this path; a caller that needs one must build the request
    ''' itself and use the other overload.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As ConstituentDataReviewRollbackReasonAddFormData
      Dim dataFormRequest As DataFormLoadRequest = ConstituentDataReviewRollbackReasonAddForm.CreateLoadRequest(provider)
      Return ConstituentDataReviewRollbackReasonAddForm.LoadData(provider, dataFormRequest)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ConstituentDataReviewRollbackReasonAddFormData
      ' The generic call returns the result already typed as
      ' ConstituentDataReviewRollbackReasonAddFormData.
      Dim formData As ConstituentDataReviewRollbackReasonAddFormData = Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of ConstituentDataReviewRollbackReasonAddFormData)(provider, request)
      Return formData
    End Function

  End Class

  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentDataReviewRollbackReasonAddFormData
    Inherits Eltelix.DorveTec.WebAPI.AddFormData


    ''' <summary>
    ''' Both strings start as Nothing; SetValues fills only the ones the item provides.
    ''' </summary>
    Private _CODE As String
    Private _DESCRIPTION As String

    Public Sub New()
    End Sub

    ''' <summary>
    ''' A null reply, or one without a DataFormItem, leaves CODE and DESCRIPTION as Nothing.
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
    ''' The XML text is handed to a string overload of SetValuesFromDataFormItem rather than parsed
    ''' here.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
      Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    Public Property CODE() As String
      Get
        Return Me._CODE
      End Get

      Set(ByVal value As String)
        Me._CODE = value
      End Set
    End Property

    Public Property DESCRIPTION() As String
      Get
        Return Me._DESCRIPTION
      End Get

      Set(ByVal value As String)
        Me._DESCRIPTION = value
      End Set
    End Property


    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
      Get
        Return ConstituentDataReviewRollbackReasonAddForm.SpecId
      End Get
    End Property

    Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Return Me.BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' tmpString is cleared before each read, so each property receives only what its own lookup
    ''' produced.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      If (dfi Is Nothing) Then
        Exit Sub
      End If

      Dim tmpObj As Object = Nothing
      Dim tmpDataFormFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
      Dim tmpString As String = Nothing

      tmpString = Nothing
      ' For example, an item with CODE but no DESCRIPTION sets CODE and leaves DESCRIPTION at its
      ' prior value.
      If (dfi.TryGetValueForPropertyAssignment("CODE", tmpString)) Then
        Me.CODE = tmpString
      End If

      tmpString = Nothing
      If (dfi.TryGetValueForPropertyAssignment("DESCRIPTION", tmpString)) Then
        Me.DESCRIPTION = tmpString
      End If

    End Sub

    ' Generate proper data form item for save from form data using appropriate set value functions.  This function should be called before saving
    ' the data for the add form.
    Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      ' CODE is written before DESCRIPTION, and a Nothing string is passed to SetValueIfNotNull as
      ' Nothing.
      Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
      Dim tmpProperty As Object = Nothing

      tmpProperty = Me.CODE
      dfi.SetValueIfNotNull("CODE", tmpProperty)
      tmpProperty = Me.DESCRIPTION
      dfi.SetValueIfNotNull("DESCRIPTION", tmpProperty)
      Return dfi
    End Function

    ''' <summary>
    ''' Base-class loading goes through the same SetValues, including its null check.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Me.SetValues(dataFormItem)
    End Sub

  End Class
End Namespace
