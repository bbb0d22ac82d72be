' Holds the values of one edit form, a task spec XML string plus a list of role rows and a list of
' translation rows, and converts them to and from the platform's DataFormItem shape. The reply,
' item and merge entry points all go through SetValues. That method copies the string and rebuilds
' each list by passing every child DataFormItem to a nested row class's own SetValues. The
' XML-string constructor is the exception: it hands the text to the base class instead. For
' saving, ToDataFormItem calls BuildDataFormItemForSave, which has each role row build its own
' child item and packs the results into an array. Everything sits in a conditional block, so none
' of it is compiled when BBCoreClient is defined.
#If Not BBCoreClient Then

Namespace EditForms.Task
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class BrowseQueryResultsTaskEditData
    Inherits Eltelix.DorveTec.WebAPI.EditFormData

    ''' <summary>
    ''' Passes Nothing as the record id, giving an empty instance whose fields keep their defaults
    ''' until they are set or loaded.
    ''' </summary>
    Public Sub New()
      MyBase.New(Nothing)
    End Sub

    ''' <summary>
    ''' Used after a load call; request must not be Nothing because its RecordId is read first,
    ''' while a Nothing reply, or a reply without a DataFormItem, just leaves every field at its
    ''' default.
    ''' </summary>
    Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, _
                   ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
      MyBase.New(request.RecordId)
      If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
        SetValues(reply.DataFormItem)
      End If
    End Sub
    ''' <summary>
    ''' Builds from an item already in hand; a Nothing item is skipped rather than dereferenced, so
    ''' the result is simply empty.
    ''' </summary>
    Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      If dfi IsNot Nothing Then
        SetValues(dfi)
      End If
    End Sub
    ''' <summary>
    ''' Takes the item as serialized text and leaves parsing and applying it to the base class's
    ''' string overload.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
      MyBase.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    Private _TASKSPECXML As String
    Public Property TASKSPECXML() As String
      Get
        Return _TASKSPECXML
      End Get
      Set(ByVal value As String)
        _TASKSPECXML = value
      End Set
    End Property
    
    ''' <summary>
    ''' Reads the shared SpecId of the companion form class, so every instance reports the same form
    ''' identifier.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
      Get
        Return BrowseQueryResultsTaskEdit.SpecId
      End Get
    End Property

    ''' <summary>
    ''' Public save path required by the base class; the packing itself lives in
    ''' BuildDataFormItemForSave.
    ''' </summary>
    Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Return BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Public array fields rather than properties; Nothing until a load supplies the list, and
    ''' SetValues replaces them whole instead of appending.
    ''' </summary>
    Public SYSTEMROLELIST() As SYSTEMROLELIST_DATAITEM
    Public TRANSLATIONS() As TRANSLATIONS_DATAITEM

    ''' <summary>
    ''' Copies fields from dfi into this object, and dfi must not be Nothing. A field that is absent
    ''' leaves the current value untouched, so applying a partial item merges into existing state
    ''' rather than resetting it.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue
      Dim value As Object = Nothing

      dffv = Nothing
      Dim STRING_TASKSPECXML As String = Nothing
      STRING_TASKSPECXML = Nothing
      ' Assignment happens only when the Try call returns True; otherwise TASKSPECXML keeps
      ' whatever it held before.
      If dfi.TryGetValueForPropertyAssignment("TASKSPECXML", STRING_TASKSPECXML) Then
        TASKSPECXML = STRING_TASKSPECXML
      End If

      value = Nothing
      dffv = Nothing
      ' A list is read through three guards: the field must exist, its value must be neither
      ' Nothing nor DBNull, and its Items must be non-null. Failing any of them keeps the previous
      ' SYSTEMROLELIST.
      If dfi.TryGetValue("SYSTEMROLELIST", dffv) AndAlso dffv IsNot Nothing Then
        value = dffv.Value
        If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
          ' Items is reached through late binding on an Object, so this compiles only with Option
          ' Strict Off and fails at run time if the value has no such member.
          value = value.Items
          If value IsNot Nothing Then
            Dim _dataItems As New List(Of SYSTEMROLELIST_DATAITEM)
            Dim _dataItem As SYSTEMROLELIST_DATAITEM
            Dim _dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' Each child item becomes a fresh row in the same order; a list value with three
            ' children yields a three-element array whose first row was filled from the first
            ' child.
            For Each _dataFormItem In value
              _dataItem = New SYSTEMROLELIST_DATAITEM()
              _dataItem.SetValues(_dataFormItem)
              _dataItems.Add(_dataItem)
            Next
            value = _dataItems.ToArray()
            SYSTEMROLELIST = value
          End If
        End If
      End If

      value = Nothing
      dffv = Nothing
      ' Same guards and rebuild as the role list, producing TRANSLATIONS_DATAITEM rows.
      If dfi.TryGetValue("TRANSLATIONS", dffv) AndAlso dffv IsNot Nothing Then
        value = dffv.Value
        If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
          value = value.Items
          If value IsNot Nothing Then
            Dim _dataItems As New List(Of TRANSLATIONS_DATAITEM)
            Dim _dataItem As TRANSLATIONS_DATAITEM
            Dim _dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            For Each _dataFormItem In value
              _dataItem = New TRANSLATIONS_DATAITEM()
              _dataItem.SetValues(_dataFormItem)
              _dataItems.Add(_dataItem)
            Next
            value = _dataItems.ToArray()
            TRANSLATIONS = value
          End If
        End If
      End If

    End Sub
    ''' <summary>
    ''' Creates a new DataFormItem on every call, so the result shares no container with an earlier
    ''' save.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
      Dim value As Object = Nothing
      value = TASKSPECXML
      dfi.SetValueIfNotNull("TASKSPECXML", value)

      value = SYSTEMROLELIST
      ' When the array is set, each row converts itself and the results become a DataFormItem
      ' array; when it is Nothing, value stays Nothing and is passed on unchanged.
      If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
        Dim _dataFormItems As New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        Dim _dataItem As SYSTEMROLELIST_DATAITEM
        Dim _dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        For Each _dataItem In value
          _dataFormItem = _dataItem.BuildDataFormItemForSave()
          _dataFormItems.Add(_dataFormItem)
        Next
        value = _dataFormItems.ToArray()
      End If
      dfi.SetValueIfNotNull("SYSTEMROLELIST", value)

      Return dfi
    End Function
    ''' <summary>
    ''' Lets the base class push an item into this object; reusing SetValues keeps both load routes
    ''' under the same rules.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      SetValues(dataFormItem)
    End Sub

    ''' <summary>
    ''' One role row. ID and SYSTEMROLEID start as Nothing, while GRANTORDENY and DISPLAYONHOMEPAGE
    ''' start as False, so a flag that was never loaded reads False rather than Nothing.
    ''' </summary>
    Public NotInheritable Class SYSTEMROLELIST_DATAITEM

      Public Property ID() As System.Nullable(Of System.Guid)
      Public Property NAME() As String
      Public Property SYSTEMROLEID() As System.Nullable(Of System.Guid)
      Public Property GRANTORDENY() As System.Nullable(Of Boolean) = False
      Public Property DISPLAYONHOMEPAGE() As System.Nullable(Of Boolean) = False

      ''' <summary>
      ''' Each Try call fills a non-nullable local, and that local is copied into the nullable
      ''' property only on success; a child item with no DISPLAYONHOMEPAGE field therefore leaves
      ''' the row at False.
      ''' </summary>
      Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        Dim value As Object = Nothing
        Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
        Dim GUID_ID As System.Guid
        GUID_ID = Nothing
        If dfi.TryGetValueForPropertyAssignment("ID", GUID_ID) Then
          Me.ID = GUID_ID
        End If
        Dim STRING_NAME As String
        STRING_NAME = Nothing
        If dfi.TryGetValueForPropertyAssignment("NAME", STRING_NAME) Then
          Me.NAME = STRING_NAME
        End If
        Dim GUID_SYSTEMROLEID As System.Guid
        GUID_SYSTEMROLEID = Nothing
        If dfi.TryGetValueForPropertyAssignment("SYSTEMROLEID", GUID_SYSTEMROLEID) Then
          Me.SYSTEMROLEID = GUID_SYSTEMROLEID
        End If
        Dim BOOLEAN_GRANTORDENY As Boolean
        BOOLEAN_GRANTORDENY = False
        If dfi.TryGetValueForPropertyAssignment("GRANTORDENY", BOOLEAN_GRANTORDENY) Then
          Me.GRANTORDENY = BOOLEAN_GRANTORDENY
        End If
        Dim BOOLEAN_DISPLAYONHOMEPAGE As Boolean
        BOOLEAN_DISPLAYONHOMEPAGE = False
        If dfi.TryGetValueForPropertyAssignment("DISPLAYONHOMEPAGE", BOOLEAN_DISPLAYONHOMEPAGE) Then
          Me.DISPLAYONHOMEPAGE = BOOLEAN_DISPLAYONHOMEPAGE
        End If

      End Sub
      ''' <summary>
      ''' Nullable values are boxed into value before each call, and a property with no value boxes
      ''' to Nothing.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
        Dim value As Object = Nothing
        value = ID
        dfi.SetValueIfNotNull("ID", value)
        value = SYSTEMROLEID
        dfi.SetValueIfNotNull("SYSTEMROLEID", value)
        value = DISPLAYONHOMEPAGE
        dfi.SetValueIfNotNull("DISPLAYONHOMEPAGE", value)

        Return dfi
      End Function
    End Class
    ''' <summary>
    ''' One translation row of two strings; both stay Nothing until SetValues finds their fields.
    ''' </summary>
    Public NotInheritable Class TRANSLATIONS_DATAITEM

      Public Property KEYVALUE() As String
      Public Property DESCRIPTION() As String

      Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        Dim value As Object = Nothing
        Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
        Dim STRING_KEYVALUE As String
        STRING_KEYVALUE = Nothing
        If dfi.TryGetValueForPropertyAssignment("KEYVALUE", STRING_KEYVALUE) Then
          Me.KEYVALUE = STRING_KEYVALUE
        End If
        Dim STRING_DESCRIPTION As String
        STRING_DESCRIPTION = Nothing
        If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", STRING_DESCRIPTION) Then
          Me.DESCRIPTION = STRING_DESCRIPTION
        End If

      End Sub
      ''' <summary>
      ''' Builds a new child item from the two strings, each passed through SetValueIfNotNull.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
        Dim value As Object = Nothing
        value = KEYVALUE
        dfi.SetValueIfNotNull("KEYVALUE", value)
        value = DESCRIPTION
        dfi.SetValueIfNotNull("DESCRIPTION", value)

        Return dfi
      End Function
    End Class
  End Class
End Namespace
#End If
