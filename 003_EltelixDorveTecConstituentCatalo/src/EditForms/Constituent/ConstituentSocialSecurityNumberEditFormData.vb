' Moves the single SSN string between a DataFormItem and a typed property, for the form whose spec
' ID ConstituentSocialSecurityNumberEditForm holds. Every load path ends in SetValues, and
' ToDataFormItem builds the outgoing item through BuildDataFormItemForSave. SSN is the one value
' read and the one value written.
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Server

Namespace EditForms.Constituent

  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentSocialSecurityNumberEditFormData
    Inherits Eltelix.DorveTec.WebAPI.EditFormData

    Public Sub New()
      MyBase.New(CType(Nothing, String))
    End Sub

    ''' <summary>
    ''' request must be non-null because RecordID is read before the reply is checked. A Nothing
    ''' reply leaves SSN Nothing.
    ''' </summary>
    Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
      MyBase.New(request.RecordID)
      If ((Not (reply) Is Nothing) AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
        SetValues(reply.DataFormItem)
      End If
    End Sub

    Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      If ((Not (dfi) Is Nothing)) Then
        SetValues(dfi)
      End If
    End Sub

    Public Sub New(ByVal dataFormItemXml As String)
      MyBase.New
      Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    Private _SSN As String

    Public Property SSN() As String
      Get
        Return Me._SSN
      End Get
      Set
        Me._SSN = value
      End Set
    End Property

    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
      Get
        Return ConstituentSocialSecurityNumberEditForm.SpecId
      End Get
    End Property

    Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Return Me.BuildDataFormItemForSave
    End Function

    Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
      Dim ovl As Object = Nothing
      dffv = Nothing
      Dim sval1 As String = Nothing
      sval1 = Nothing
      ' SSN changes only when the lookup succeeds; otherwise any earlier value stays in place.
      If dfi.TryGetValueForPropertyAssignment("SSN", sval1) Then
        Me.SSN = sval1
      End If
    End Sub

    Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Dim ovl As Object = Nothing
      ' A Nothing SSN reaches SetValueIfNotNull as Nothing.
      ovl = Me.SSN
      dfi.SetValueIfNotNull("SSN", ovl)
      Return dfi
    End Function

    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Me.SetValues(dataFormItem)
    End Sub
  End Class
End Namespace
