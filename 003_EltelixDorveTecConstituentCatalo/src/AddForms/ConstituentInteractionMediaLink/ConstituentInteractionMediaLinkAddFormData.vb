Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.ConstituentInteractionMediaLink
  ''' <summary>
  ''' Holds the media link add form fields. It fills them from a loaded DataFormItem and builds the
  ''' item sent on save.
  ''' </summary>
  <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentInteractionMediaLinkAddFormData
    Inherits AddFormData


    Public Sub New()
      MyBase.New()


    End Sub

    ''' <summary>
    ''' A missing reply or DataFormItem leaves every field unset. The request is not read.
    ''' </summary>
    Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
      MyBase.New()


      If (Not reply Is Nothing) AndAlso (Not reply.DataFormItem Is Nothing) Then
        SetValues(reply.DataFormItem)
      End If

    End Sub

    Public Sub New(ByVal dfi As DataFormItem)
      MyBase.New()


      SetValues(dfi)
    End Sub

    Public Sub New(ByVal dataFormItemXml As String)
      MyBase.New()


      SetValuesFromDataFormItem(dataFormItemXml)

    End Sub

    ''' <summary>
    ''' Loaded only. BuildDataFormItemForSave never writes HEADERCONTENTKEY, so changes to it are
    ''' not saved.
    ''' </summary>
    Public Property HEADERCONTENTKEY() As String
      Get
        Return _HEADERCONTENTKEY
      End Get
      Set(ByVal value As String)
        _HEADERCONTENTKEY = value
      End Set
    End Property
    Private _HEADERCONTENTKEY As String
    Public Property TITLE() As String
      Get
        Return _TITLE
      End Get
      Set(ByVal value As String)
        _TITLE = value
      End Set
    End Property
    Private _TITLE As String
    Public Property DATEENTERED() As DateTime?
      Get
        Return _DATEENTERED
      End Get
      Set(ByVal value As DateTime?)
        _DATEENTERED = value
      End Set
    End Property
    Private _DATEENTERED As DateTime?
    Public Property MEDIAURL() As String
      Get
        Return _MEDIAURL
      End Get
      Set(ByVal value As String)
        _MEDIAURL = value
      End Set
    End Property
    Private _MEDIAURL As String
    Public Property AUTHORID() As Guid?
      Get
        Return _AUTHORID
      End Get
      Set(ByVal value As Guid?)
        _AUTHORID = value
      End Set
    End Property
    Private _AUTHORID As Guid?
    Public Property MEDIALINKTYPECODEID() As Guid?
      Get
        Return _MEDIALINKTYPECODEID
      End Get
      Set(ByVal value As Guid?)
        _MEDIALINKTYPECODEID = value
      End Set
    End Property
    Private _MEDIALINKTYPECODEID As Guid?

    ''' <summary>
    ''' Must equal ConstituentInteractionMediaLinkAddForm.SpecId, the form the loader requests.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As Guid
      Get
        Return ConstituentInteractionMediaLinkAddForm.SpecId
      End Get
    End Property

    Public Overrides Function ToDataFormItem() As DataFormItem
      Return Me.BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' A Nothing dfi changes nothing, and fields absent from the item keep their current value.
    ''' dtVal is not reset, but DATEENTERED is assigned only when its lookup succeeds.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
      Dim tempObj As Object = Nothing
      Dim tempDfBase As DataFormFieldValue = Nothing
      Dim strVal As String = Nothing
      Dim idVal As Guid
      Dim dtVal As DateTime?

      If Not dfi Is Nothing Then

        tempObj = Nothing
        tempDfBase = Nothing
        strVal = Nothing

        strVal = Nothing
        If dfi.TryGetValueForPropertyAssignment("HEADERCONTENTKEY", strVal) Then
          Me.HEADERCONTENTKEY = strVal
        End If

        strVal = Nothing
        If dfi.TryGetValueForPropertyAssignment("TITLE", strVal) Then
          Me.TITLE = strVal
        End If

        If dfi.TryGetValueForPropertyAssignment("DATEENTERED", dtVal) Then
          Me.DATEENTERED = dtVal
        End If


        strVal = Nothing
        If dfi.TryGetValueForPropertyAssignment("MEDIAURL", strVal) Then
          Me.MEDIAURL = strVal
        End If


        idVal = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("AUTHORID", idVal) Then
          Me.AUTHORID = idVal
        End If


        idVal = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("MEDIALINKTYPECODEID", idVal) Then
          Me.MEDIALINKTYPECODEID = idVal
        End If


      End If

    End Sub

    ''' <summary>
    ''' Properties that are Nothing are left out, so an unset title, date, URL, author or type code
    ''' is not sent at all.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataFormItem
      Dim retVal As New DataFormItem
      Dim tempObj As Object = Nothing
      'TITLE: If it has a value, then regardless of the current data state of the form, include this value 
      'in the data used to save
      tempObj = Me.TITLE
      retVal.SetValueIfNotNull("TITLE", tempObj)

      'DATEENTERED: If it has a value, then regardless of the current data state of the form, include this value 
      'in the data used to save
      tempObj = Me.DATEENTERED
      retVal.SetValueIfNotNull("DATEENTERED", tempObj)

      'MEDIAURL: If it has a value, then regardless of the current data state of the form, include this value 
      'in the data used to save
      tempObj = Me.MEDIAURL
      retVal.SetValueIfNotNull("MEDIAURL", tempObj)

      'AUTHORID: If it has a value, then regardless of the current data state of the form, include this value 
      'in the data used to save
      tempObj = Me.AUTHORID
      retVal.SetValueIfNotNull("AUTHORID", tempObj)

      'MEDIALINKTYPECODEID: If it has a value, then regardless of the current data state of the form, include this value 
      'in the data used to save
      tempObj = Me.MEDIALINKTYPECODEID
      retVal.SetValueIfNotNull("MEDIALINKTYPECODEID", tempObj)

      Return retVal
    End Function

    ''' <summary>
    ''' Routes the base class entry point to the same SetValues the constructors use.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
      Me.SetValues(dataFormItem)
    End Sub
  End Class
End Namespace
