' Holds calendar settings as an array of rows, each pairing an ID with a nullable ENABLED flag,
' and converts it to and from the DataFormItem the web API exchanges. Constructors and
' SetValuesFromDataFormItem route into SetValues, which builds one DATALISTS_DATAITEM per nested
' item and lets each row fill itself. ToDataFormItem goes through BuildDataFormItemForSave, which
' asks each row for its own DataFormItem and stores the array under DATALISTS.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.CalendarCatalog
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class CalendarUserSettingsEditDataFormData

    Inherits Eltelix.DorveTec.WebAPI.EditFormData

    ''' <summary>
    ''' Stays Nothing until a load finds DATALISTS with non-null items; a successful load replaces
    ''' the whole array, and a load without the field keeps the old one.
    ''' </summary>
    Public DATALISTS() As CalendarUserSettingsEditDataFormData.DATALISTS_DATAITEM

    Public Sub New()
      MyBase.New(CType(Nothing, System.String))
    End Sub

    Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
      ' request must not be Nothing because its RecordID is read first; a Nothing reply or reply
      ' item leaves DATALISTS unset.
      MyBase.New(request.RecordID)
      If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then SetValues(reply.DataFormItem)
    End Sub

    Public Sub New(ByVal dfi As DataFormItem)
      If dfi IsNot Nothing Then SetValues(dfi)
    End Sub

    Public Sub New(ByVal dataFormItemXml As System.String)
      Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
      Get
        Return CalendarUserSettingsEditDataForm.SpecId
      End Get
    End Property

    Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Return BuildDataFormItemForSave()
    End Function

    Friend Sub SetValues(ByVal dfi As DataFormItem)
      Dim dfv As DataFormFieldValue = Nothing
      Dim value As Object = Nothing

      ' handle the property 'DATALISTS'

      value = Nothing
      dfv = Nothing
      ' A missing DATALISTS key, a Nothing field value, DBNull or Nothing Items all skip the
      ' assignment, so SetValues never clears this field.
      If dfi.TryGetValue("DATALISTS", dfv) Then
        If dfv IsNot Nothing Then
          value = dfv.Value
          If value IsNot Nothing AndAlso value IsNot System.DBNull.Value Then
            value = value.Items
            If value IsNot Nothing Then
              Dim itemList As New System.Collections.Generic.List(Of CalendarUserSettingsEditDataFormData.DATALISTS_DATAITEM)
              ' Each element of Items is cast to DataFormItem and rows keep their incoming order;
              ' three nested items give a three-element DATALISTS array.
              For Each itemDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In value
                Dim dataItem As New CalendarUserSettingsEditDataFormData.DATALISTS_DATAITEM()
                dataItem.SetValues(itemDfi)
                itemList.Add(dataItem)
              Next
              value = itemList.ToArray()
              Me.DATALISTS = DirectCast(value, CalendarUserSettingsEditDataFormData.DATALISTS_DATAITEM())
            End If
          End If
        End If
      End If

    End Sub

    Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
      Dim value As Object = Nothing

      ' Setting the DATAFORMITEM property 'DATALISTS'

      value = Me.DATALISTS
      ' An empty array is still converted and passed as an empty item array; only a Nothing
      ' DATALISTS is passed on as Nothing. Every element must be non-Nothing, since each one's
      ' BuildDataFormItemForSave is called.
      If value IsNot Nothing AndAlso value IsNot System.DBNull.Value Then
        Dim itemList As New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        For Each dataItem As CalendarUserSettingsEditDataFormData.DATALISTS_DATAITEM In value
          Dim itemDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = dataItem.BuildDataFormItemForSave()
          itemList.Add(itemDfi)
        Next
        value = itemList.ToArray()
      End If
      dfi.SetValueIfNotNull("DATALISTS", value)

      Return dfi
    End Function

    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      SetValues(dataFormItem)
    End Sub

    Public NotInheritable Class DATALISTS_DATAITEM

      Public Property ID As System.Nullable(Of System.Guid)

      Public Property ENABLED As System.Nullable(Of Boolean)


      Friend Sub SetValues(ByVal dfi As DataFormItem)
        Dim dfv As DataFormFieldValue = Nothing
        Dim value As Object = Nothing

        Dim gValue As System.Guid
        Dim bValue As Boolean

        ' handle the property 'ID'

        gValue = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ID", gValue) Then
          Me.ID = gValue
        End If

        ' handle the property 'ENABLED'

        bValue = False
        ' ENABLED is assigned only when the lookup succeeds, so it stays Nothing when the field is
        ' absent, keeping "not sent" distinct from an explicit False.
        If dfi.TryGetValueForPropertyAssignment("ENABLED", bValue) Then
          Me.ENABLED = bValue
        End If

      End Sub

      Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
        Dim value As Object = Nothing

        ' Setting the DATAFORMITEM property 'ID'

        value = ID
        dfi.SetValueIfNotNull("ID", value)

        ' Setting the DATAFORMITEM property 'ENABLED'

        value = ENABLED
        ' An unset ENABLED boxes to Nothing rather than False, so SetValueIfNotNull receives
        ' Nothing for a row that never got the flag.
        dfi.SetValueIfNotNull("ENABLED", value)

        Return dfi
      End Function

    End Class

  End Class
End Namespace
