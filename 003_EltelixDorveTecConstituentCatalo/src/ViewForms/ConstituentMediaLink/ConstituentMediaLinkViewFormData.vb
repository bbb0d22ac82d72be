' Holds the fields of one constituent media link record from a view data form load and fills them
' from a DataFormItem. The reply constructor and SetValuesFromDataFormItem both lead into
' SetValues, which copies each field only when the item supplies it. DataFormInstanceID ties the
' object to the spec id exposed by ConstituentMediaLinkViewForm.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.ConstituentMediaLink

  <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentMediaLinkViewFormData
    Inherits Eltelix.DorveTec.WebAPI.ViewFormData

    Private _DATEENTERED As System.Nullable(Of Date)
    Private _TITLE As String
    Private _AUTHOR As String
    Private _MEDIALINKTYPE As String
    Private _MEDIAURL As String

    Public Property DATEENTERED() As System.Nullable(Of Date)
      Get
        Return _DATEENTERED
      End Get
      Set(ByVal value As System.Nullable(Of Date))
        _DATEENTERED = value
      End Set
    End Property

    Public Property TITLE() As String
      Get
        Return _TITLE
      End Get
      Set(ByVal value As String)
        _TITLE = value
      End Set
    End Property

    Public Property AUTHOR() As String
      Get
        Return _AUTHOR
      End Get
      Set(ByVal value As String)
        _AUTHOR = value
      End Set
    End Property

    Public Property MEDIALINKTYPE() As String
      Get
        Return _MEDIALINKTYPE
      End Get
      Set(ByVal value As String)
        _MEDIALINKTYPE = value
      End Set
    End Property

    Public Property MEDIAURL() As String
      Get
        Return _MEDIAURL
      End Get
      Set(ByVal value As String)
        _MEDIAURL = value
      End Set
    End Property

    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' A null reply, or a reply without a DataFormItem, raises no error. The object then keeps
    ''' every property at its default: Nothing for each string and no value for the date.
    ''' </summary>
    Public Sub New(ByVal reply As ServiceProxy.DataFormLoadReply)
      If reply IsNot Nothing Then
        If reply.DataFormItem IsNot Nothing Then
          Me.SetValues(reply.DataFormItem)
        End If
      End If
    End Sub

    ''' <summary>
    ''' The XML text is not parsed in this class; it goes to the SetValuesFromDataFormItem overload
    ''' that takes a string.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
      Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
      Get
        Return ConstituentMediaLink.ConstituentMediaLinkViewForm.SpecId
      End Get
    End Property

    ''' <summary>
    ''' Each field is looked up by its upper-case name and assigned only when the lookup succeeds. A
    ''' field missing from the item leaves the current property value in place, so calling this on a
    ''' filled object overlays it instead of clearing it.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)

      Dim nullableDate As System.Nullable(Of Date)

      Dim dfv As DataFormFieldValue = Nothing
      Dim value As Object = Nothing
      Dim stringValue As String = Nothing

      If dfi.TryGetValueForPropertyAssignment("DATEENTERED", nullableDate) Then
        Me.DATEENTERED = nullableDate
      End If

      ' The shared string buffer is cleared before each lookup, so the next field never starts
      ' from the previous field's text.
      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("TITLE", stringValue) Then
        Me.TITLE = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("AUTHOR", stringValue) Then
        Me.AUTHOR = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("MEDIALINKTYPE", stringValue) Then
        Me.MEDIALINKTYPE = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("MEDIAURL", stringValue) Then
        Me.MEDIAURL = stringValue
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
