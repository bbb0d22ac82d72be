' Defines how to load the constituent note view form and the object that holds one note's date,
' title, text, author and type. ConstituentNoteViewForm is a static entry point: LoadData by
' record id builds a request from the form's spec id and passes it to the request overload. That
' overload asks DataFormServices for a filled ConstituentNoteViewFormData. The data class copies
' fields from a DataFormItem in SetValues and reports the same spec id through DataFormInstanceID.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.ConstituentNote

  <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentNoteViewForm
    Private Shared ReadOnly _specId As System.Guid
    ''' <summary>
    ''' No instances can be created; every member is Shared.
    ''' </summary>
    Private Sub New()
    End Sub
    Public Shared ReadOnly Property SpecId() As System.Guid
      Get
        Return ConstituentNoteViewForm._specId
      End Get
    End Property
    ''' <summary>
    ''' Public so a caller can build and adjust a request before passing it to the request overload
    ''' of LoadData.
    ''' </summary>
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
      Return DataFormServices.CreateDataFormLoadRequest(provider, ConstituentNoteViewForm._specId)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentNoteViewFormData
      ' The id is checked before a request is built, so anything ValidateRecordId rejects never
      ' reaches the service.
      DataFormServices.ValidateRecordId(recordId)
      Dim request As ServiceProxy.DataFormLoadRequest = ConstituentNoteViewForm.CreateRequest(provider)
      request.RecordID = recordId
      Return ConstituentNoteViewForm.LoadData(provider, request)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As ConstituentNoteViewFormData
      Return DataFormServices.GetFormData(Of ConstituentNoteViewFormData)(provider, request)
    End Function
  End Class

  <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentNoteViewFormData
    Inherits Eltelix.DorveTec.WebAPI.ViewFormData

    Private _DATEENTERED As System.Nullable(Of Date)
    Private _TITLE As String
    Private _TEXTNOTE As String
    Private _AUTHOR As String
    Private _NOTETYPE As String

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

    Public Property TEXTNOTE() As String
      Get
        Return _TEXTNOTE
      End Get
      Set(ByVal value As String)
        _TEXTNOTE = value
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

    Public Property NOTETYPE() As String
      Get
        Return _NOTETYPE
      End Get
      Set(ByVal value As String)
        _NOTETYPE = value
      End Set
    End Property

    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' A null reply or a missing DataFormItem leaves every property at its default rather than
    ''' raising an error.
    ''' </summary>
    Public Sub New(ByVal reply As ServiceProxy.DataFormLoadReply)
      If reply IsNot Nothing Then
        If reply.DataFormItem IsNot Nothing Then
          Me.SetValues(reply.DataFormItem)
        End If
      End If
    End Sub

    ''' <summary>
    ''' The XML text goes to the SetValuesFromDataFormItem overload that takes a string instead of
    ''' being parsed here.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
      Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
      Get
        Return ConstituentNote.ConstituentNoteViewForm.SpecId
      End Get
    End Property

    ''' <summary>
    ''' Fields are assigned only when present in the item. Absent ones keep their current value, so
    ''' a second call overlays the first.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)

      Dim nullableDate As System.Nullable(Of Date)

      Dim dfv As DataFormFieldValue = Nothing
      Dim value As Object = Nothing
      Dim stringValue As String = Nothing

      If dfi.TryGetValueForPropertyAssignment("DATEENTERED", nullableDate) Then
        Me.DATEENTERED = nullableDate
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("TITLE", stringValue) Then
        Me.TITLE = stringValue
      End If

      ' TEXTNOTE reads the raw field value instead of using the typed lookup. Nothing and DBNull
      ' are skipped, and any other value is turned into text with CStr, so a numeric payload such
      ' as 42 becomes "42".
      value = Nothing
      dfv = Nothing
      If dfi.TryGetValue("TEXTNOTE", dfv) Then
        If dfv IsNot Nothing Then
          value = dfv.Value
          If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
            If TypeOf value Is String Then
              Me.TEXTNOTE = CStr(value)
            Else
              Me.TEXTNOTE = CStr(value)
            End If
          End If
        End If
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("AUTHOR", stringValue) Then
        Me.AUTHOR = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("NOTETYPE", stringValue) Then
        Me.NOTETYPE = stringValue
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
