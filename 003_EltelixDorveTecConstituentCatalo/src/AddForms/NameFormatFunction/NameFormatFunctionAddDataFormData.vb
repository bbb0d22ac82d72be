' Carries the field values of the name format function add form between typed properties and the
' generic DataFormItem used by the web API. Loading runs through SetValues, which the reply
' constructor, the DataFormItem constructor and the SetValuesFromDataFormItem override all reach.
' SetValues fills the scalar properties and rebuilds both child collections by handing each nested
' item to its data item class's own SetValues. Saving runs the other way: ToDataFormItem calls
' BuildDataFormItemForSave, which asks each detail item to build its own DataFormItem and gathers
' them into an array. The form identity comes from the spec id of NameFormatFunctionAddDataForm.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Namespace AddForms.NameFormatFunction

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class NameFormatFunctionAddDataFormData
  Inherits Eltelix.DorveTec.WebAPI.AddFormData

  Public Sub New()
  End Sub

  ''' <summary>
  ''' Runs when a load reply comes back. A reply without a DataFormItem leaves every property at its
  ''' default, so ISJOINTFUNCTION stays False and the others stay Nothing. The request argument is
  ''' not read here.
  ''' </summary>
  Friend Sub New(reply As ServiceProxy.DataFormLoadReply, request As ServiceProxy.DataFormLoadRequest)
    MyBase.New()
    If Not reply Is Nothing AndAlso Not reply.DataFormItem Is Nothing Then
      Me.SetValues(reply.DataFormItem)
    End If
  End Sub

  Public Sub New(dfi As DataFormItem)
    MyBase.New()
    Me.SetValues(dfi)
  End Sub

  ''' <summary>
  ''' Parsing of the XML text is left to the base class's string overload.
  ''' </summary>
  Public Sub New(dataFormItemXml As String)
    MyBase.SetValuesFromDataFormItem(dataFormItemXml)
  End Sub

  ''' <summary>
  ''' Filled by SetValues from the NAMEFORMATFIELDS collection, with one element per incoming item
  ''' in the same order.
  ''' </summary>
  Public NAMEFORMATFIELDS As NAMEFORMATFIELDS_DATAITEM()

  '' <summary>
  '' Whether or not the system is set to UK dialect
  '' </summary>
  Public Property ISUK As System.Nullable(Of Boolean)

  ''' <summary>
  ''' Holds one element per detail row, in incoming order. Each row is saved through its own
  ''' BuildDataFormItemForSave.
  ''' </summary>
  Public NAMEFORMATFUNCTIONDETAILS As NAMEFORMATFUNCTIONDETAILS_DATAITEM()

  '' <summary>
  '' Description of what the final name will look like in these settings.  This is for reference only and its value is ignored when saving.
  '' </summary>
  Public Property NAMEEXAMPLE As String

  '' <summary>
  '' Is a joint function
  '' </summary>
  Public Property ISJOINTFUNCTION As System.Nullable(Of Boolean) = False

  ''' <summary>
  ''' Returns the shared spec id of NameFormatFunctionAddDataForm, so every instance reports the
  ''' same form identity.
  ''' </summary>
  Public Overrides ReadOnly Property DataFormInstanceID As Guid
    Get
      Return NameFormatFunctionAddDataForm.SpecId
    End Get
  End Property


  Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
    Return Me.BuildDataFormItemForSave()
  End Function

  ''' <summary>
  ''' Only fields present in dfi are copied. A field that is absent, or that fails
  ''' TryGetValueForPropertyAssignment, leaves its property as it was, so calling this twice merges
  ''' values instead of resetting them. A null dfi does nothing.
  ''' </summary>
  Friend Sub SetValues(dfi As DataFormItem)
    If dfi Is Nothing Then Exit Sub

    Dim _value As Object = Nothing
    Dim _dfv As DataFormFieldValue = Nothing
    Dim _valueAsString As String = Nothing

    _value = Nothing
    _dfv = Nothing
    If dfi.TryGetValue("NAMEFORMATFIELDS", _dfv) Then
      If Not _dfv Is Nothing Then
        _value = _dfv.Value
        ' A missing value or DBNull leaves NAMEFORMATFIELDS untouched instead of clearing it. The
        ' Items access on the next line is resolved late-bound because _value is typed Object.
        If Not _value Is Nothing AndAlso _value IsNot DBNull.Value Then
          _value = _value.Items
          If Not _value Is Nothing Then
            Dim _list As List(Of NAMEFORMATFIELDS_DATAITEM) = New List(Of NAMEFORMATFIELDS_DATAITEM)
            For Each _item As DataFormItem In _value
              Dim _dataItem As NAMEFORMATFIELDS_DATAITEM
              _dataItem = New NAMEFORMATFIELDS_DATAITEM()
              _dataItem.SetValues(_item)
              _list.Add(_dataItem)
            Next
            ' An Items collection with no entries still produces a zero-length array, not Nothing,
            ' so an empty list stays distinguishable from an absent field.
            _value = _list.ToArray()
            Me.NAMEFORMATFIELDS = CType(_value, NAMEFORMATFIELDS_DATAITEM())
          End If
        End If
      End If
    End If

    ' The Boolean local only receives the value. ISUK becomes non-null only when the lookup
    ' succeeds, so a form without ISUK keeps ISUK as Nothing.
    Dim _ISUK As Boolean = False
    If dfi.TryGetValueForPropertyAssignment("ISUK", _ISUK) Then
      Me.ISUK = _ISUK
    End If

    _value = Nothing
    _dfv = Nothing
    If dfi.TryGetValue("NAMEFORMATFUNCTIONDETAILS", _dfv) Then
      If Not _dfv Is Nothing Then
        _value = _dfv.Value
        If Not _value Is Nothing AndAlso _value IsNot DBNull.Value Then
          _value = _value.Items
          If Not _value Is Nothing Then
            Dim _list As List(Of NAMEFORMATFUNCTIONDETAILS_DATAITEM) = New List(Of NAMEFORMATFUNCTIONDETAILS_DATAITEM)
            For Each _item As DataFormItem In _value
              Dim _dataItem As NAMEFORMATFUNCTIONDETAILS_DATAITEM
              _dataItem = New NAMEFORMATFUNCTIONDETAILS_DATAITEM()
              _dataItem.SetValues(_item)
              _list.Add(_dataItem)
            Next
            _value = _list.ToArray()
            Me.NAMEFORMATFUNCTIONDETAILS = CType(_value, NAMEFORMATFUNCTIONDETAILS_DATAITEM())
          End If
        End If
      End If
    End If

    _valueAsString = Nothing
    If dfi.TryGetValueForPropertyAssignment("NAMEEXAMPLE", _valueAsString) Then
      Me.NAMEEXAMPLE = _valueAsString
    End If

    ' Because the property starts as False, a reply lacking ISJOINTFUNCTION still leaves it False
    ' rather than Nothing.
    Dim _ISJOINTFUNCTION As Boolean = False
    If dfi.TryGetValueForPropertyAssignment("ISJOINTFUNCTION", _ISJOINTFUNCTION) Then
      Me.ISJOINTFUNCTION = _ISJOINTFUNCTION
    End If

  End Sub

  ''' <summary>
  ''' Builds a fresh DataFormItem and passes each value to SetValueIfNotNull in turn, so a property
  ''' left as Nothing is not written. Each detail item converts itself, and the results are stored
  ''' as a DataFormItem array under NAMEFORMATFUNCTIONDETAILS.
  ''' </summary>
  Private Function BuildDataFormItemForSave() As DataFormItem
    Dim dfi As New DataFormItem()

    Dim _value As Object = Nothing
    _value = Me.NAMEFORMATFUNCTIONDETAILS
    If Not _value Is Nothing AndAlso _value IsNot DBNull.Value Then
      Dim _list As List(Of DataFormItem) = New List(Of DataFormItem)
      For Each item As NAMEFORMATFUNCTIONDETAILS_DATAITEM In _value
        Dim _item As DataFormItem = item.BuildDataFormItemForSave()
        _list.Add(_item)
      Next
      _value = _list.ToArray()
    End If
    dfi.SetValueIfNotNull("NAMEFORMATFUNCTIONDETAILS", _value)

    _value = Me.NAMEEXAMPLE()
    dfi.SetValueIfNotNull("NAMEEXAMPLE", _value)

    ' ISJOINTFUNCTION defaults to False, so a newly built form writes False here unless the caller
    ' sets it to Nothing.
    _value = Me.ISJOINTFUNCTION()
    dfi.SetValueIfNotNull("ISJOINTFUNCTION", _value)

    Return dfi
  End Function

  Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
    SetValues(dataFormItem)
  End Sub

  ''' <summary>
  ''' Mirrors one row of the NAMEFORMATFIELDS collection, with SetValues for loading and
  ''' BuildDataFormItemForSave for saving.
  ''' </summary>
  Public NotInheritable Class NAMEFORMATFIELDS_DATAITEM
    Inherits Object

    '' <summary>
    '' The unique identifier (guid) for this item.  If set to 00000000-0000-0000-0000-000000000000 when sent to the server, the server will generate a new ID.
    '' </summary>
    Public Property ID As System.Nullable(Of Guid)

    Public Property FIELDCODE As System.Nullable(Of Long)

    Public Property EXAMPLE As String

    Public Property SEQUENCE As System.Nullable(Of Long)

    Friend Sub SetValues(dfi As DataFormItem)
      If dfi Is Nothing Then Exit Sub

      Dim _value As Object = Nothing
      Dim _dfv As DataFormFieldValue = Nothing
      Dim _valueAsString As String = Nothing

      Dim _ID As Guid = Nothing
      If dfi.TryGetValueForPropertyAssignment("ID", _ID) Then
        Me.ID = _ID
      End If

      _value = Nothing
      _dfv = Nothing
      If dfi.TryGetValue("FIELDCODE", _dfv) Then
        If Not _dfv Is Nothing Then
          _value = _dfv.Value
          If Not _value Is Nothing AndAlso _value IsNot DBNull.Value Then
            ' List values can arrive as text. A String goes through
            ' DataListUtility.DataListStringValueToLong, while any other non-null value is
            ' assigned directly and converted by the Object-to-Nullable(Of Long) assignment.
            If TypeOf _value Is String Then
              Me.FIELDCODE = DataListUtility.DataListStringValueToLong(CType(_value, String))
            Else
              Me.FIELDCODE = _value
            End If
          End If
        End If
      End If

      _valueAsString = Nothing
      If dfi.TryGetValueForPropertyAssignment("EXAMPLE", _valueAsString) Then
        Me.EXAMPLE = _valueAsString
      End If

      _value = Nothing
      _dfv = Nothing
      ' SEQUENCE uses the same String-or-other split as FIELDCODE.
      If dfi.TryGetValue("SEQUENCE", _dfv) Then
        If Not _dfv Is Nothing Then
          _value = _dfv.Value
          If Not _value Is Nothing AndAlso _value IsNot DBNull.Value Then
            If TypeOf _value Is String Then
              Me.SEQUENCE = DataListUtility.DataListStringValueToLong(CType(_value, String))
            Else
              Me.SEQUENCE = _value
            End If
          End If
        End If
      End If

    End Sub

    ''' <summary>
    ''' Writes ID, FIELDCODE, EXAMPLE and SEQUENCE in that order, skipping any that are Nothing.
    ''' </summary>
    Friend Function BuildDataFormItemForSave() As DataFormItem
      Dim dfi As New DataFormItem()

      Dim _value As Object = Nothing
      _value = Me.ID()
      dfi.SetValueIfNotNull("ID", _value)

      _value = Me.FIELDCODE()
      dfi.SetValueIfNotNull("FIELDCODE", _value)

      _value = Me.EXAMPLE()
      dfi.SetValueIfNotNull("EXAMPLE", _value)

      _value = Me.SEQUENCE()
      dfi.SetValueIfNotNull("SEQUENCE", _value)

      Return dfi
    End Function

  End Class

  ''' <summary>
  ''' Mirrors one row of the NAMEFORMATFUNCTIONDETAILS collection. The outer
  ''' BuildDataFormItemForSave calls this class's builder once per row.
  ''' </summary>
  Public NotInheritable Class NAMEFORMATFUNCTIONDETAILS_DATAITEM
    Inherits Object

    '' <summary>
    '' The unique identifier (guid) for this item.  If set to 00000000-0000-0000-0000-000000000000 when sent to the server, the server will generate a new ID.
    '' </summary>
    Public Property ID As System.Nullable(Of Guid)

    Public Property NAMEFORMATFIELDID As System.Nullable(Of Guid)

    Public Property SEQUENCE As System.Nullable(Of Long)

    Public Property INITIAL As System.Nullable(Of Boolean)

    Public Property REMOVETRAILINGSPACE As System.Nullable(Of Boolean)

    Public Property SMARTREMOVE As System.Nullable(Of Boolean)

    Friend Sub SetValues(dfi As DataFormItem)
      If dfi Is Nothing Then Exit Sub

      Dim _value As Object = Nothing
      Dim _dfv As DataFormFieldValue = Nothing
      Dim _valueAsString As String = Nothing

      Dim _ID As Guid = Nothing
      If dfi.TryGetValueForPropertyAssignment("ID", _ID) Then
        Me.ID = _ID
      End If

      ' Uses the same receiver pattern as ID: the Nullable property stays Nothing unless the
      ' lookup succeeds.
      Dim _NAMEFORMATFIELDID As Guid = Nothing
      If dfi.TryGetValueForPropertyAssignment("NAMEFORMATFIELDID", _NAMEFORMATFIELDID) Then
        Me.NAMEFORMATFIELDID = _NAMEFORMATFIELDID
      End If

      _value = Nothing
      _dfv = Nothing
      If dfi.TryGetValue("SEQUENCE", _dfv) Then
        If Not _dfv Is Nothing Then
          _value = _dfv.Value
          If Not _value Is Nothing AndAlso _value IsNot DBNull.Value Then
            If TypeOf _value Is String Then
              Me.SEQUENCE = DataListUtility.DataListStringValueToLong(CType(_value, String))
            Else
              Me.SEQUENCE = _value
            End If
          End If
        End If
      End If

      ' The three flags each stay Nothing when absent, so saving omits them rather than writing
      ' False.
      Dim _INITIAL As Boolean = False
      If dfi.TryGetValueForPropertyAssignment("INITIAL", _INITIAL) Then
        Me.INITIAL = _INITIAL
      End If

      Dim _REMOVETRAILINGSPACE As Boolean = False
      If dfi.TryGetValueForPropertyAssignment("REMOVETRAILINGSPACE", _REMOVETRAILINGSPACE) Then
        Me.REMOVETRAILINGSPACE = _REMOVETRAILINGSPACE
      End If

      Dim _SMARTREMOVE As Boolean = False
      If dfi.TryGetValueForPropertyAssignment("SMARTREMOVE", _SMARTREMOVE) Then
        Me.SMARTREMOVE = _SMARTREMOVE
      End If

    End Sub

    ''' <summary>
    ''' Writes the six properties in declaration order, skipping any that are Nothing, so a row
    ''' built from a partial load saves only the fields it received.
    ''' </summary>
    Friend Function BuildDataFormItemForSave() As DataFormItem
      Dim dfi As New DataFormItem()

      Dim _value As Object = Nothing
      _value = Me.ID()
      dfi.SetValueIfNotNull("ID", _value)

      _value = Me.NAMEFORMATFIELDID()
      dfi.SetValueIfNotNull("NAMEFORMATFIELDID", _value)

      _value = Me.SEQUENCE()
      dfi.SetValueIfNotNull("SEQUENCE", _value)

      _value = Me.INITIAL()
      dfi.SetValueIfNotNull("INITIAL", _value)

      _value = Me.REMOVETRAILINGSPACE()
      dfi.SetValueIfNotNull("REMOVETRAILINGSPACE", _value)

      _value = Me.SMARTREMOVE()
      dfi.SetValueIfNotNull("SMARTREMOVE", _value)

      Return dfi
    End Function

  End Class

End Class

End Namespace
