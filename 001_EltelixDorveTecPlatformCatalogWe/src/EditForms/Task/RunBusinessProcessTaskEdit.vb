' Loads and holds the data of one edit form. RunBusinessProcessTaskEdit has only shared members:
' it builds a load request for its SpecId, sets a record id on it and asks
' DataFormServices.GetFormData for a RunBusinessProcessTaskEditData. That data class keeps a task
' spec XML string and two row lists, fills them from a DataFormItem through SetValues, and turns
' them back into a DataFormItem through ToDataFormItem. The nested row classes convert their own
' child items, so the parent only loops over the lists. The same SpecId is what the data object
' reports as its DataFormInstanceID, which ties the two classes together.
#If Not BBCoreClient Then

Namespace EditForms.Task

  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class RunBusinessProcessTaskEdit
    ''' <summary>
    ''' Shared and read-only, so one value serves every request built here and every data instance
    ''' for the life of the process.
    ''' </summary>
    Private Shared ReadOnly _specId As System.Guid
    ''' <summary>
    ''' Private constructor, so no instance can be created from outside and only the shared members
    ''' are usable.
    ''' </summary>
    Private Sub New()
    End Sub
   
    Public Shared ReadOnly Property SpecId() As System.Guid
      Get
        Return _specId
      End Get
    End Property

    ''' <summary>
    ''' Returns a request bound to this form's spec; a caller can adjust it and pass it to the
    ''' request overload of LoadData.
    ''' </summary>
    Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
      Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function
		''' <summary>
		''' Sets the caller's key as RecordId on a fresh request before delegating, so callers
		''' supply only the record to edit.
		''' </summary>
		Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As RunBusinessProcessTaskEditData
      Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
      request = CreateLoadRequest(provider)
      request.RecordId = recordID
      Return LoadData(provider, request)
    End Function
    ''' <summary>
    ''' Sends the request unchanged to GetFormData, naming RunBusinessProcessTaskEditData as the
    ''' type to produce.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As RunBusinessProcessTaskEditData
      Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of RunBusinessProcessTaskEditData)(provider, request)
    End Function

  End Class

  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class RunBusinessProcessTaskEditData
    Inherits Eltelix.DorveTec.WebAPI.EditFormData

    ''' <summary>
    ''' Empty instance with Nothing as record id; fields keep their defaults.
    ''' </summary>
    Public Sub New()
      MyBase.New(Nothing)
    End Sub

    ''' <summary>
    ''' request is dereferenced before the reply is checked, so it must not be Nothing; a missing
    ''' reply or reply item only leaves the fields empty.
    ''' </summary>
    Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, _
                   ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
      MyBase.New(request.RecordId)
      If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
        SetValues(reply.DataFormItem)
      End If
    End Sub
    ''' <summary>
    ''' Skips SetValues for a Nothing item instead of failing.
    ''' </summary>
    Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      If dfi IsNot Nothing Then
        SetValues(dfi)
      End If
    End Sub
    ''' <summary>
    ''' The serialized item is parsed and applied by the base class's string overload.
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
    ''' Links the data to its loader by returning the loader's shared SpecId.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
      Get
        Return RunBusinessProcessTaskEdit.SpecId
      End Get
    End Property

    Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Return BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Row arrays stay Nothing until a load supplies them; SetValues swaps in a new array rather
    ''' than adding to the old one.
    ''' </summary>
    Public SYSTEMROLELIST() As SYSTEMROLELIST_DATAITEM
    Public TRANSLATIONS() As TRANSLATIONS_DATAITEM

    ''' <summary>
    ''' Merges dfi into the current state, and dfi must not be Nothing. Each field is assigned only
    ''' when present, so values the item lacks survive from earlier loads or setters.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue
      Dim value As Object = Nothing

      dffv = Nothing
      Dim STRING_TASKSPECXML As String = Nothing
      STRING_TASKSPECXML = Nothing
      ' When the field is missing the Try call returns False and TASKSPECXML is left as it was.
      If dfi.TryGetValueForPropertyAssignment("TASKSPECXML", STRING_TASKSPECXML) Then
        TASKSPECXML = STRING_TASKSPECXML
      End If

      value = Nothing
      dffv = Nothing
      ' The field must exist, hold neither Nothing nor DBNull, and expose non-null Items before
      ' the role list is rebuilt; otherwise the old array stays.
      If dfi.TryGetValue("SYSTEMROLELIST", dffv) AndAlso dffv IsNot Nothing Then
        value = dffv.Value
        If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
          ' Late-bound access on Object, so it depends on Option Strict Off and throws at run time
          ' if the value lacks Items.
          value = value.Items
          If value IsNot Nothing Then
            Dim _dataItems As New List(Of SYSTEMROLELIST_DATAITEM)
            Dim _dataItem As SYSTEMROLELIST_DATAITEM
            Dim _dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' Order is kept: the nth child item fills the nth row, so two children give a two-row
            ' array.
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
      ' Translation rows go through the same three checks and rebuild as the role rows.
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
    ''' Starts from a new item on each call and writes TASKSPECXML and the role list into it.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
      Dim value As Object = Nothing
      value = TASKSPECXML
      dfi.SetValueIfNotNull("TASKSPECXML", value)

      value = SYSTEMROLELIST
      ' Each role row converts itself and the results form a DataFormItem array; a Nothing array
      ' is passed on as Nothing.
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
    ''' The base class's entry point for applying an item, routed to SetValues so the merge rules
    ''' match the constructors.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      SetValues(dataFormItem)
    End Sub

    ''' <summary>
    ''' Role row; the two flags default to False and the two Guid values to Nothing, so flags read
    ''' False even before any load.
    ''' </summary>
    Public NotInheritable Class SYSTEMROLELIST_DATAITEM

      Public Property ID() As System.Nullable(Of System.Guid)
      Public Property NAME() As String
      Public Property SYSTEMROLEID() As System.Nullable(Of System.Guid)
      Public Property GRANTORDENY() As System.Nullable(Of Boolean) = False
      Public Property DISPLAYONHOMEPAGE() As System.Nullable(Of Boolean) = False

      ''' <summary>
      ''' Values land in non-nullable locals first and reach the nullable properties only when their
      ''' Try call succeeds, keeping defaults for any missing field.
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
      ''' A nullable property with no value boxes to Nothing when copied into value.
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
    ''' Translation row holding a key string and a description string, both Nothing until loaded.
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
      ''' Writes both strings into a fresh child item via SetValueIfNotNull.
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
