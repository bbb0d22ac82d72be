Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.ConstituentInteraction

''' <summary>
''' Converts the STATUSCODE enum of InteractionEditFormData to and from its display text.
''' </summary>
Public NotInheritable Class InteractionEditFormCodes

  Private Sub New()
  End Sub

  ''' <summary>
  ''' Texts are listed in enum order, Pending (1) then Completed (2). A new enum member needs an
  ''' entry here and in both converters below.
  ''' </summary>
  Public Shared Function STATUSCODEVALUES_GetList() As String()
    Dim items() As String = { _
        "Pending",
        "Completed"}

    Return items
  End Function

  ''' <summary>
  ''' This is the inverse of STATUSCODEVALUES_GetDescription. Any text other than the two listed
  ''' throws ArgumentOutOfRangeException, and that includes Nothing.
  ''' </summary>
  Public Shared Function [STATUSCODEVALUES_GetId](ByVal description As String) As InteractionEditFormData.STATUSCODEVALUES
    Select Case description
      Case "Pending"
        Return InteractionEditFormData.STATUSCODEVALUES.Pending
      Case "Completed"
        Return InteractionEditFormData.STATUSCODEVALUES.Completed
      Case Else
        Throw New ArgumentOutOfRangeException("description")
    End Select
  End Function

  ''' <summary>
  ''' Unlike the text lookup, an id outside the enum, such as the default 0 of an unset STATUSCODE,
  ''' returns an empty string instead of throwing.
  ''' </summary>
  Public Shared Function [STATUSCODEVALUES_GetDescription](ByVal id As InteractionEditFormData.STATUSCODEVALUES) As String
    Select Case id
      Case InteractionEditFormData.STATUSCODEVALUES.Pending
        Return "Pending"
      Case InteractionEditFormData.STATUSCODEVALUES.Completed
        Return "Completed"
      Case Else
        Return String.Empty
    End Select
  End Function

End Class



  '''<summary>Contains the specId for a data form and convenience methods to load the form.</summary>
  <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class InteractionEditForm

    ''' <summary>
    ''' <para>Private constructor added so this class cannot be instantiated.</para>
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' <para>Gets the spec ID of the INTERACTION  EDIT  form.</para>
    ''' </summary>
    Private Shared ReadOnly _specId As Guid = New Guid("f84b4954-2f45-49ff-b26f-cccdbc8297d6")
    Public Shared ReadOnly Property SpecId() As Guid
      Get
        Return _specId
      End Get
    End Property

    ''' <summary>
    ''' <para>Creates a new <see cref="DataFormLoadRequest" /> for the INTERACTION  EDIT  form </para>
    ''' <returns>A <see cref="DataFormLoadRequest" /></returns>
    ''' </summary>
    Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As DataFormLoadRequest
      Return WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, InteractionEditForm.SpecId)
    End Function

    ''' <summary>
    ''' <para>Gets the data for a given row in the INTERACTION  EDIT  form.</para>
    ''' <returns>A <see cref="InteractionEditFormData" /> </returns>
    ''' </summary>
    ''' <param name="recordId">The record ID.</param>
    Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As InteractionEditFormData
      ' The request is built for this form's spec ID before the record ID is set.
      Dim dfr As DataFormLoadRequest = InteractionEditForm.CreateLoadRequest(provider)
      dfr.RecordID = recordID
      Return InteractionEditForm.LoadData(provider, dfr)
    End Function

    ''' <summary>
    ''' <para>Gets the data for a given data load request for rows in the INTERACTION  EDIT  form.</para>
    ''' <returns>A <see cref="InteractionEditFormData" /> </returns>
    ''' </summary>
    ''' <param name="provider">An DorveTecWebServiceProvider object.</param>
    ''' <param name="request">A <see cref="DataFormLoadRequest" /> for this form</param>
    Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As InteractionEditFormData
      Return WebAPI.DataFormServices.GetFormData(Of InteractionEditFormData)(provider, request)
    End Function

  End Class

  '''<summary>Represents the body of the INTERACTION  EDIT  form.</summary>
  <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class InteractionEditFormData
    Inherits Eltelix.DorveTec.WebAPI.EditFormData

#Region " Fields "

    ''' <summary>
    ''' Every field except STATUSCODE is nullable or a reference, so Nothing marks it as unset.
    ''' STATUSCODE starts at 0, which is neither Pending nor Completed.
    ''' </summary>
    Private _INTERACTIONTYPECODEID As Nullable(Of Guid)
    Private _OBJECTIVE As String
    Private _FUNDRAISERID As Nullable(Of Guid)
    Private _EXPECTEDDATE As Nullable(Of DateTime)
    Private _ACTUALDATE As Nullable(Of DateTime)
    Private _STATUSCODE As STATUSCODEVALUES
    Private _COMMENT As String
    Private _ISSTEP As Nullable(Of Boolean)

#End Region

#Region " Constructor "

    '''<summary> Initializes a new instance of the InteractionEditFormData class.</summary>
    Public Sub New()
      MyBase.New(CStr(Nothing))
    End Sub

    '''<summary> Initializes a new instance of the InteractionEditFormData class, from a <see cref="DataFormLoadReply" /></summary>
    Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
      MyBase.New(request.RecordID)
      ' A missing reply or form item yields an instance that carries only the record ID.
      If reply Is Nothing OrElse reply.DataFormItem Is Nothing Then Return
      SetValues(reply.DataFormItem)
    End Sub

    '''<summary>Initializes a new instance of the <see cref="InteractionEditFormData" /> class from a DataFormItem. </summary>
    '''<param name="dfi">The DataFormItem used to populate the values.</param>
    Public Sub New(ByVal dfi As DataFormItem)
      ' A Nothing item leaves every field at its default.
      If dfi Is Nothing Then Return
      SetValues(dfi)
    End Sub

    '''<summary>Initializes a new instance of the <see cref="InteractionEditFormData" /> class from a dataFormItem XML. </summary>
    '''<param name="dataFormItemXml">The XML used to populate the values.</param>
    Public Sub New(ByVal dataFormItemXml As String)
      MyBase.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

#End Region

#Region " Properties "


    Public Property INTERACTIONTYPECODEID() As Nullable(Of Guid)
      Get
        Return Me._INTERACTIONTYPECODEID
      End Get
      Set(value As Nullable(Of Guid))
        Me._INTERACTIONTYPECODEID = value
      End Set
    End Property


    Public Property OBJECTIVE() As String
      Get
        Return Me._OBJECTIVE
      End Get
      Set(value As String)
        Me._OBJECTIVE = value
      End Set
    End Property


    Public Property FUNDRAISERID() As Nullable(Of Guid)
      Get
        Return Me._FUNDRAISERID
      End Get
      Set(value As Nullable(Of Guid))
        Me._FUNDRAISERID = value
      End Set
    End Property


    Public Property EXPECTEDDATE() As Nullable(Of DateTime)
      Get
        Return Me._EXPECTEDDATE
      End Get
      Set(value As Nullable(Of DateTime))
        Me._EXPECTEDDATE = value
      End Set
    End Property


    Public Property ACTUALDATE() As Nullable(Of DateTime)
      Get
        Return Me._ACTUALDATE
      End Get
      Set(value As Nullable(Of DateTime))
        Me._ACTUALDATE = value
      End Set
    End Property


    ''' <summary>
    ''' Any STATUSCODEVALUES is accepted here, including values other than Pending and Completed.
    ''' </summary>
    Public Property STATUSCODE() As STATUSCODEVALUES
      Get
        Return Me._STATUSCODE
      End Get
      Set(value As STATUSCODEVALUES)
        Me._STATUSCODE = value
      End Set
    End Property


    Public Property COMMENT() As String
      Get
        Return Me._COMMENT
      End Get
      Set(value As String)
        Me._COMMENT = value
      End Set
    End Property


    Public Property ISSTEP() As Nullable(Of Boolean)
      Get
        Return Me._ISSTEP
      End Get
      Set(value As Nullable(Of Boolean))
        Me._ISSTEP = value
      End Set
    End Property


    ''' <summary>
    ''' This ties the data to the INTERACTION EDIT form and must equal InteractionEditForm.SpecId.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As Guid
      Get
        Return InteractionEditForm.SpecId
      End Get
    End Property

#End Region

#Region " Methods "

    ''' <summary>
    ''' The numbers match the byte codes of the STATUSCODE field. For example, a stored 2 loads as
    ''' Completed, and STATUSCODEVALUES_GetDescription shows it as "Completed".
    ''' </summary>
    Public Enum STATUSCODEVALUES
      Pending = 1
      Completed = 2
    End Enum

    Public Overrides Function ToDataFormItem() As DataFormItem
      Return BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Only fields found in the item are copied. Missing fields keep their current values, so
    ''' loading into an existing instance does not clear them. Guid and Boolean fields are read
    ''' through non-nullable locals, so once found their nullable properties always have a value.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
      Dim zv As Boolean
      Dim bv As Byte
      Dim nd As DateTime?
      Dim nv As Guid
      Dim sv As String
      Dim valueObject As Object = Nothing
      Dim fv As DataFormFieldValue = Nothing 'reusable dataform field value object

      sv = Nothing

    nv = Nothing
    If dfi.TryGetValueForPropertyAssignment("INTERACTIONTYPECODEID", nv) Then
      Me.INTERACTIONTYPECODEID = nv
    End If

      sv = Nothing
    If dfi.TryGetValueForPropertyAssignment("OBJECTIVE", sv) Then
      Me.OBJECTIVE = sv
    End If

    nv = Nothing
    If dfi.TryGetValueForPropertyAssignment("FUNDRAISERID", nv) Then
      Me.FUNDRAISERID = nv
    End If

    ' nd is shared by both dates, but it is assigned to a property only when that date's own
    ' lookup succeeds.
    If dfi.TryGetValueForPropertyAssignment("EXPECTEDDATE", nd) Then
      Me.EXPECTEDDATE = nd
    End If

    If dfi.TryGetValueForPropertyAssignment("ACTUALDATE", nd) Then
      Me.ACTUALDATE = nd
    End If

    bv = Nothing
    ' The byte becomes the enum without a range check, so a code other than 1 or 2 is kept as it
    ' is.
    If dfi.TryGetValueForPropertyAssignment("STATUSCODE", bv) Then
      Me.STATUSCODE = bv
    End If

      sv = Nothing
    If dfi.TryGetValueForPropertyAssignment("COMMENT", sv) Then
      Me.COMMENT = sv
    End If

      zv = CType(Nothing, Boolean)
    If dfi.TryGetValueForPropertyAssignment("ISSTEP", zv) Then
      Me.ISSTEP = zv
    End If


    End Sub

    ''' <summary>
    ''' Nullable and string properties that are Nothing are left out of the item, because boxing an
    ''' empty Nullable gives Nothing. ISSTEP is read on load but is not written here.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataFormItem
      Dim dfi As New DataFormItem
      Dim valueObject As Object = Nothing

    valueObject = CType(Me.INTERACTIONTYPECODEID, Object)
    dfi.SetValueIfNotNull("INTERACTIONTYPECODEID", valueObject)

    valueObject = CType(Me.OBJECTIVE, Object)
    dfi.SetValueIfNotNull("OBJECTIVE", valueObject)

    valueObject = CType(Me.FUNDRAISERID, Object)
    dfi.SetValueIfNotNull("FUNDRAISERID", valueObject)

    valueObject = CType(Me.EXPECTEDDATE, Object)
    dfi.SetValueIfNotNull("EXPECTEDDATE", valueObject)

    valueObject = CType(Me.ACTUALDATE, Object)
    dfi.SetValueIfNotNull("ACTUALDATE", valueObject)

    ' A boxed enum is never Nothing, so STATUSCODE is always sent, as 0 if it was never set.
    valueObject = CType(Me.STATUSCODE, Object)
    dfi.SetValueIfNotNull("STATUSCODE", valueObject)

    valueObject = CType(Me.COMMENT, Object)
    dfi.SetValueIfNotNull("COMMENT", valueObject)

      Return dfi
    End Function

    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
      SetValues(dataFormItem)
    End Sub

#End Region

End Class


''' <summary>
''' Converts the STATUSCODE enum of InteractionEditForm2Data to and from its display text, with the
''' same texts and rules as InteractionEditFormCodes.
''' </summary>
Public NotInheritable Class InteractionEditForm2Codes

  Private Sub New()
  End Sub

  Public Shared Function STATUSCODEVALUES_GetList() As String()
    Dim items() As String = { _
        "Pending",
        "Completed"}

    Return items
  End Function

  ''' <summary>
  ''' Any text other than "Pending" or "Completed" throws ArgumentOutOfRangeException, including
  ''' Nothing.
  ''' </summary>
  Public Shared Function [STATUSCODEVALUES_GetId](ByVal description As String) As InteractionEditForm2Data.STATUSCODEVALUES
    Select Case description
      Case "Pending"
        Return InteractionEditForm2Data.STATUSCODEVALUES.Pending
      Case "Completed"
        Return InteractionEditForm2Data.STATUSCODEVALUES.Completed
      Case Else
        Throw New ArgumentOutOfRangeException("description")
    End Select
  End Function

  ''' <summary>
  ''' An id outside the enum, such as 0, returns an empty string instead of throwing.
  ''' </summary>
  Public Shared Function [STATUSCODEVALUES_GetDescription](ByVal id As InteractionEditForm2Data.STATUSCODEVALUES) As String
    Select Case id
      Case InteractionEditForm2Data.STATUSCODEVALUES.Pending
        Return "Pending"
      Case InteractionEditForm2Data.STATUSCODEVALUES.Completed
        Return "Completed"
      Case Else
        Return String.Empty
    End Select
  End Function

End Class


  '''<summary>Contains the specId for a data form and convenience methods to load the form.</summary>
  <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class InteractionEditForm2

    ''' <summary>
    ''' <para>Private constructor added so this class cannot be instantiated.</para>
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' <para>Gets the spec ID of the INTERACTION EDIT2  EDIT   form.</para>
    ''' </summary>
    Private Shared ReadOnly _specId As Guid = New Guid("9b8a9972-e3ab-4570-bf70-f7e092ab5c5b")
    Public Shared ReadOnly Property SpecId() As Guid
      Get
        Return _specId
      End Get
    End Property

    ''' <summary>
    ''' <para>Creates a new <see cref="DataFormLoadRequest" /> for the INTERACTION EDIT2  EDIT   form </para>
    ''' <returns>A <see cref="DataFormLoadRequest" /></returns>
    ''' </summary>
    Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As DataFormLoadRequest
      Return WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, InteractionEditForm2.SpecId)
    End Function

    ''' <summary>
    ''' <para>Gets the data for a given row in the INTERACTION EDIT2  EDIT   form.</para>
    ''' <returns>A <see cref="InteractionEditForm2Data" /> </returns>
    ''' </summary>
    ''' <param name="recordId">The record ID.</param>
    Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As InteractionEditForm2Data
      ' The request is built for this form's spec ID before the record ID is set.
      Dim dfr As DataFormLoadRequest = InteractionEditForm2.CreateLoadRequest(provider)
      dfr.RecordID = recordID
      Return InteractionEditForm2.LoadData(provider, dfr)
    End Function

    ''' <summary>
    ''' <para>Gets the data for a given data load request for rows in the INTERACTION EDIT2  EDIT   form.</para>
    ''' <returns>A <see cref="InteractionEditForm2Data" /> </returns>
    ''' </summary>
    ''' <param name="provider">An DorveTecWebServiceProvider object.</param>
    ''' <param name="request">A <see cref="DataFormLoadRequest" /> for this form</param>
    Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As InteractionEditForm2Data
      Return WebAPI.DataFormServices.GetFormData(Of InteractionEditForm2Data)(provider, request)
    End Function

  End Class

  '''<summary>Represents the body of the INTERACTION EDIT2  EDIT   form.</summary>
  <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class InteractionEditForm2Data
    Inherits Eltelix.DorveTec.WebAPI.EditFormData

#Region " Fields "

    ''' <summary>
    ''' The fields match InteractionEditFormData plus EVENTID. STATUSCODE again starts at 0, which
    ''' is outside the enum.
    ''' </summary>
    Private _INTERACTIONTYPECODEID As Nullable(Of Guid)
    Private _OBJECTIVE As String
    Private _FUNDRAISERID As Nullable(Of Guid)
    Private _EXPECTEDDATE As Nullable(Of DateTime)
    Private _ACTUALDATE As Nullable(Of DateTime)
    Private _STATUSCODE As STATUSCODEVALUES
    Private _COMMENT As String
    Private _ISSTEP As Nullable(Of Boolean)
    Private _EVENTID As Nullable(Of Guid)

#End Region

#Region " Constructor "

    '''<summary> Initializes a new instance of the InteractionEditForm2Data class.</summary>
    Public Sub New()
      MyBase.New(CStr(Nothing))
    End Sub

    '''<summary> Initializes a new instance of the InteractionEditForm2Data class, from a <see cref="DataFormLoadReply" /></summary>
    Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
      ' A missing reply or form item yields an instance that carries only the record ID.
      MyBase.New(request.RecordID)
      If reply Is Nothing OrElse reply.DataFormItem Is Nothing Then Return
      SetValues(reply.DataFormItem)
    End Sub

    '''<summary>Initializes a new instance of the <see cref="InteractionEditForm2Data" /> class from a DataFormItem. </summary>
    '''<param name="dfi">The DataFormItem used to populate the values.</param>
    Public Sub New(ByVal dfi As DataFormItem)
      ' A Nothing item leaves every field at its default.
      If dfi Is Nothing Then Return
      SetValues(dfi)
    End Sub

    '''<summary>Initializes a new instance of the <see cref="InteractionEditForm2Data" /> class from a dataFormItem XML. </summary>
    '''<param name="dataFormItemXml">The XML used to populate the values.</param>
    Public Sub New(ByVal dataFormItemXml As String)
      MyBase.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

#End Region

#Region " Properties "


    Public Property INTERACTIONTYPECODEID() As Nullable(Of Guid)
      Get
        Return Me._INTERACTIONTYPECODEID
      End Get
      Set(value As Nullable(Of Guid))
        Me._INTERACTIONTYPECODEID = value
      End Set
    End Property


    Public Property OBJECTIVE() As String
      Get
        Return Me._OBJECTIVE
      End Get
      Set(value As String)
        Me._OBJECTIVE = value
      End Set
    End Property


    Public Property FUNDRAISERID() As Nullable(Of Guid)
      Get
        Return Me._FUNDRAISERID
      End Get
      Set(value As Nullable(Of Guid))
        Me._FUNDRAISERID = value
      End Set
    End Property


    Public Property EXPECTEDDATE() As Nullable(Of DateTime)
      Get
        Return Me._EXPECTEDDATE
      End Get
      Set(value As Nullable(Of DateTime))
        Me._EXPECTEDDATE = value
      End Set
    End Property


    Public Property ACTUALDATE() As Nullable(Of DateTime)
      Get
        Return Me._ACTUALDATE
      End Get
      Set(value As Nullable(Of DateTime))
        Me._ACTUALDATE = value
      End Set
    End Property


    Public Property STATUSCODE() As STATUSCODEVALUES
      Get
        Return Me._STATUSCODE
      End Get
      Set(value As STATUSCODEVALUES)
        Me._STATUSCODE = value
      End Set
    End Property


    Public Property COMMENT() As String
      Get
        Return Me._COMMENT
      End Get
      Set(value As String)
        Me._COMMENT = value
      End Set
    End Property


    Public Property ISSTEP() As Nullable(Of Boolean)
      Get
        Return Me._ISSTEP
      End Get
      Set(value As Nullable(Of Boolean))
        Me._ISSTEP = value
      End Set
    End Property


    ''' <summary>
    ''' EVENTID is the only field this form adds over InteractionEditFormData, and it is both loaded
    ''' and saved.
    ''' </summary>
    Public Property EVENTID() As Nullable(Of Guid)
      Get
        Return Me._EVENTID
      End Get
      Set(value As Nullable(Of Guid))
        Me._EVENTID = value
      End Set
    End Property


    Public Overrides ReadOnly Property DataFormInstanceID() As Guid
      Get
        ' This must equal InteractionEditForm2.SpecId so the data is sent to the INTERACTION EDIT2
        ' form.
        Return InteractionEditForm2.SpecId
      End Get
    End Property

#End Region

#Region " Methods "

    ''' <summary>
    ''' Values 1 and 2 match the byte codes of the STATUSCODE field, as in InteractionEditFormData.
    ''' </summary>
    Public Enum STATUSCODEVALUES
      Pending = 1
      Completed = 2
    End Enum

    Public Overrides Function ToDataFormItem() As DataFormItem
      Return BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Only fields found in the item are copied, and missing ones keep their current values. Guid
    ''' and Boolean fields are read through non-nullable locals, so once found their properties
    ''' always have a value.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
      Dim zv As Boolean
      Dim bv As Byte
      Dim nd As DateTime?
      Dim nv As Guid
      Dim sv As String
      Dim valueObject As Object = Nothing
      Dim fv As DataFormFieldValue = Nothing 'reusable dataform field value object

      sv = Nothing

    nv = Nothing
    If dfi.TryGetValueForPropertyAssignment("INTERACTIONTYPECODEID", nv) Then
      Me.INTERACTIONTYPECODEID = nv
    End If

      sv = Nothing
    If dfi.TryGetValueForPropertyAssignment("OBJECTIVE", sv) Then
      Me.OBJECTIVE = sv
    End If

    nv = Nothing
    If dfi.TryGetValueForPropertyAssignment("FUNDRAISERID", nv) Then
      Me.FUNDRAISERID = nv
    End If

    If dfi.TryGetValueForPropertyAssignment("EXPECTEDDATE", nd) Then
      Me.EXPECTEDDATE = nd
    End If

    ' nd still holds the expected date here, but it is assigned only if the ACTUALDATE lookup
    ' succeeds.
    If dfi.TryGetValueForPropertyAssignment("ACTUALDATE", nd) Then
      Me.ACTUALDATE = nd
    End If

    bv = Nothing
    ' The byte becomes the enum without a range check, so a code other than 1 or 2 is kept as it
    ' is.
    If dfi.TryGetValueForPropertyAssignment("STATUSCODE", bv) Then
      Me.STATUSCODE = bv
    End If

      sv = Nothing
    If dfi.TryGetValueForPropertyAssignment("COMMENT", sv) Then
      Me.COMMENT = sv
    End If

      zv = CType(Nothing, Boolean)
    If dfi.TryGetValueForPropertyAssignment("ISSTEP", zv) Then
      Me.ISSTEP = zv
    End If

    nv = Nothing
    If dfi.TryGetValueForPropertyAssignment("EVENTID", nv) Then
      Me.EVENTID = nv
    End If


    End Sub

    ''' <summary>
    ''' Properties that are Nothing are left out of the item. STATUSCODE is always written because a
    ''' boxed enum is never Nothing. ISSTEP is read on load but is not written here.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataFormItem
      Dim dfi As New DataFormItem
      Dim valueObject As Object = Nothing

    valueObject = CType(Me.INTERACTIONTYPECODEID, Object)
    dfi.SetValueIfNotNull("INTERACTIONTYPECODEID", valueObject)

    valueObject = CType(Me.OBJECTIVE, Object)
    dfi.SetValueIfNotNull("OBJECTIVE", valueObject)

    valueObject = CType(Me.FUNDRAISERID, Object)
    dfi.SetValueIfNotNull("FUNDRAISERID", valueObject)

    valueObject = CType(Me.EXPECTEDDATE, Object)
    dfi.SetValueIfNotNull("EXPECTEDDATE", valueObject)

    valueObject = CType(Me.ACTUALDATE, Object)
    dfi.SetValueIfNotNull("ACTUALDATE", valueObject)

    valueObject = CType(Me.STATUSCODE, Object)
    dfi.SetValueIfNotNull("STATUSCODE", valueObject)

    valueObject = CType(Me.COMMENT, Object)
    dfi.SetValueIfNotNull("COMMENT", valueObject)

      valueObject = CType(Me.EVENTID, Object)
    dfi.SetValueIfNotNull("EVENTID", valueObject)

      Return dfi
    End Function

    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
      SetValues(dataFormItem)
    End Sub

#End Region

End Class


''' <summary>
''' Converts the STATUSCODE enum of InteractionEditForm3Data to and from its display text. An
''' unknown text throws, while an unknown id returns an empty string.
''' </summary>
Public NotInheritable Class InteractionEditForm3Codes

  Private Sub New()
  End Sub

  Public Shared Function STATUSCODEVALUES_GetList() As String()
    Dim items() As String = { _
        "Pending",
        "Completed"}

    Return items
  End Function

  Public Shared Function [STATUSCODEVALUES_GetId](ByVal description As String) As InteractionEditForm3Data.STATUSCODEVALUES
    Select Case description
      Case "Pending"
        Return InteractionEditForm3Data.STATUSCODEVALUES.Pending
      Case "Completed"
        Return InteractionEditForm3Data.STATUSCODEVALUES.Completed
      Case Else
        Throw New ArgumentOutOfRangeException("description")
    End Select
  End Function

  Public Shared Function [STATUSCODEVALUES_GetDescription](ByVal id As InteractionEditForm3Data.STATUSCODEVALUES) As String
    Select Case id
      Case InteractionEditForm3Data.STATUSCODEVALUES.Pending
        Return "Pending"
      Case InteractionEditForm3Data.STATUSCODEVALUES.Completed
        Return "Completed"
      Case Else
        Return String.Empty
    End Select
  End Function

End Class


  '''<summary>Contains the specId for a data form and convenience methods to load the form.</summary>
  <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class InteractionEditForm3

    ''' <summary>
    ''' <para>Private constructor added so this class cannot be instantiated.</para>
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' <para>Gets the spec ID of the INTERACTION EDIT3  EDIT   form.</para>
    ''' </summary>
    Private Shared ReadOnly _specId As Guid = New Guid("eff39aa4-0196-4c6c-bbfb-a98c55bff27d")
    Public Shared ReadOnly Property SpecId() As Guid
      Get
        Return _specId
      End Get
    End Property

    ''' <summary>
    ''' <para>Creates a new <see cref="DataFormLoadRequest" /> for the INTERACTION EDIT3  EDIT   form </para>
    ''' <returns>A <see cref="DataFormLoadRequest" /></returns>
    ''' </summary>
    Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As DataFormLoadRequest
      Return WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, InteractionEditForm3.SpecId)
    End Function

    ''' <summary>
    ''' <para>Gets the data for a given row in the INTERACTION EDIT3  EDIT   form.</para>
    ''' <returns>A <see cref="InteractionEditForm3Data" /> </returns>
    ''' </summary>
    ''' <param name="recordId">The record ID.</param>
    Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As InteractionEditForm3Data
      ' The request is built for this form's spec ID before the record ID is set.
      Dim dfr As DataFormLoadRequest = InteractionEditForm3.CreateLoadRequest(provider)
      dfr.RecordID = recordID
      Return InteractionEditForm3.LoadData(provider, dfr)
    End Function

    ''' <summary>
    ''' <para>Gets the data for a given data load request for rows in the INTERACTION EDIT3  EDIT   form.</para>
    ''' <returns>A <see cref="InteractionEditForm3Data" /> </returns>
    ''' </summary>
    ''' <param name="provider">An DorveTecWebServiceProvider object.</param>
    ''' <param name="request">A <see cref="DataFormLoadRequest" /> for this form</param>
    Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As InteractionEditForm3Data
      ' The reply is returned as InteractionEditForm3Data, the typed body of the INTERACTION EDIT3
      ' form.
      Return WebAPI.DataFormServices.GetFormData(Of InteractionEditForm3Data)(provider, request)
    End Function

  End Class

End Namespace
