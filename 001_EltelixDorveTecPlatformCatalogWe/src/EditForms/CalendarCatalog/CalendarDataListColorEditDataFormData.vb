' Holds the values of a calendar color edit form as a top-level NAME plus an array of style rows,
' and converts between that shape and the DataFormItem the web API exchanges. Loading runs from a
' constructor or SetValuesFromDataFormItem into SetValues, which reads NAME and builds one
' CALENDARCATALOGSTYLES_DATAITEM per nested item, each filling itself through its own SetValues.
' Saving runs the other way: ToDataFormItem calls BuildDataFormItemForSave, which asks each row
' for its own DataFormItem and stores the resulting array under the CALENDARCATALOGSTYLES key.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.CalendarCatalog
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class CalendarDataListColorEditDataFormData

    Inherits Eltelix.DorveTec.WebAPI.EditFormData

    Public Property NAME As System.String

    ''' <summary>
    ''' Public array field rather than a property; it stays Nothing until a load finds
    ''' CALENDARCATALOGSTYLES with non-null items, and a later load without those items leaves the
    ''' earlier array in place.
    ''' </summary>
    Public CALENDARCATALOGSTYLES() As CalendarDataListColorEditDataFormData.CALENDARCATALOGSTYLES_DATAITEM

    Public Sub New()
      MyBase.New(CType(Nothing, System.String))
    End Sub

    Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
      ' The record ID is read from request before any check, so request must not be Nothing; a
      ' Nothing reply or reply item just leaves every value unset.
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
        Return CalendarDataListColorEditDataForm.SpecId
      End Get
    End Property

    Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Return BuildDataFormItemForSave()
    End Function

    Friend Sub SetValues(ByVal dfi As DataFormItem)
      Dim dfv As DataFormFieldValue = Nothing
      Dim t_str As System.String = Nothing
      Dim value As Object = Nothing

      ' handle the property 'NAME'

      t_str = Nothing
      If dfi.TryGetValueForPropertyAssignment("NAME", t_str) Then
        Me.NAME = t_str
      End If

      ' handle the property 'CALENDARCATALOGSTYLES'

      value = Nothing
      dfv = Nothing
      ' Collection fields use TryGetValue rather than TryGetValueForPropertyAssignment because the
      ' raw value is a nested object whose Items must be walked; a missing key, a Nothing field
      ' value or DBNull skips the assignment entirely.
      If dfi.TryGetValue("CALENDARCATALOGSTYLES", dfv) Then
        If dfv IsNot Nothing Then
          value = dfv.Value
          If value IsNot Nothing AndAlso value IsNot System.DBNull.Value Then
            ' Items is resolved by late binding on Object, and each element is cast to
            ' DataFormItem in the loop, so two nested items yield a two-element array in their
            ' original order.
            value = value.Items
            If value IsNot Nothing Then
              Dim itemList As New System.Collections.Generic.List(Of CalendarDataListColorEditDataFormData.CALENDARCATALOGSTYLES_DATAITEM)
              For Each itemDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In value
                Dim dataItem As New CalendarDataListColorEditDataFormData.CALENDARCATALOGSTYLES_DATAITEM()
                dataItem.SetValues(itemDfi)
                itemList.Add(dataItem)
              Next
              value = itemList.ToArray()
              Me.CALENDARCATALOGSTYLES = DirectCast(value, CalendarDataListColorEditDataFormData.CALENDARCATALOGSTYLES_DATAITEM())
            End If
          End If
        End If
      End If

    End Sub

    Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
      Dim value As Object = Nothing

      ' Setting the DATAFORMITEM property 'CALENDARCATALOGSTYLES'

      value = Me.CALENDARCATALOGSTYLES
      ' An empty array still becomes an empty DataFormItem array, while a Nothing array is passed
      ' on as Nothing; every element must be non-Nothing, since BuildDataFormItemForSave is called
      ' on each one.
      If value IsNot Nothing AndAlso value IsNot System.DBNull.Value Then
        Dim itemList As New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        For Each dataItem As CalendarDataListColorEditDataFormData.CALENDARCATALOGSTYLES_DATAITEM In value
          Dim itemDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = dataItem.BuildDataFormItemForSave()
          itemList.Add(itemDfi)
        Next
        value = itemList.ToArray()
      End If
      dfi.SetValueIfNotNull("CALENDARCATALOGSTYLES", value)

      Return dfi
    End Function

    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      SetValues(dataFormItem)
    End Sub

    Public NotInheritable Class CALENDARCATALOGSTYLES_DATAITEM

      Public Property ID As System.Nullable(Of System.Guid)

      Public Property DATALISTID As System.Nullable(Of System.Guid)

      Public Property NAME As System.String

      Public Property COLORSTYLE As CalendarDataListColorEditDataFormData.CALENDARCATALOGSTYLES_DATAITEM.COLORSTYLEVALUES

      ''' <summary>
      ''' These numbers are what the field carries in both directions, so renumbering or reordering
      ''' members changes which color an existing stored number maps to.
      ''' </summary>
      Public Enum COLORSTYLEVALUES
        Yellow = 0
        Coral = 1
        Lilac = 2
        Periwinkle = 3
        Turquoise = 4
        Sea_Green = 5
        Khaki = 6
        YellowOrange = 7
        Mauve = 8
        Blue = 9
        Tan = 10
        Violet = 11
        Purple = 12
        Royal_Blue = 13
        BlueGreen = 14
        Green = 15
        Orange = 16
        Red = 17
        Olive = 18
        Brown = 19
      End Enum


      Friend Sub SetValues(ByVal dfi As DataFormItem)
        Dim dfv As DataFormFieldValue = Nothing
        Dim value As Object = Nothing

        Dim gValue As System.Guid
        Dim t_str As System.String = Nothing

        ' handle the property 'ID'

        gValue = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ID", gValue) Then
          Me.ID = gValue
        End If

        ' handle the property 'DATALISTID'

        gValue = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("DATALISTID", gValue) Then
          Me.DATALISTID = gValue
        End If

        ' handle the property 'NAME'

        t_str = Nothing
        If dfi.TryGetValueForPropertyAssignment("NAME", t_str) Then
          Me.NAME = t_str
        End If

        ' handle the property 'COLORSTYLE'

        value = Nothing
        dfv = Nothing
        If dfi.TryGetValue("COLORSTYLE", dfv) Then
          If dfv IsNot Nothing Then
            value = dfv.Value
            If value IsNot Nothing AndAlso value IsNot System.DBNull.Value Then
              ' A string is parsed as an Int32 and converted to the enum, so "3" becomes
              ' Periwinkle; a non-numeric string throws, and a number outside 0 to 19 is kept as
              ' an unnamed enum value. Other types go through a late-bound conversion.
              If TypeOf (value) Is System.String Then
                Me.COLORSTYLE = Int32.Parse(DirectCast(value, System.String))
              Else
                Me.COLORSTYLE = value
              End If
            End If
          End If
        End If

      End Sub

      Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
        Dim value As Object = Nothing

        ' Setting the DATAFORMITEM property 'ID'

        value = ID
        ' An unset Nullable Guid boxes to Nothing, so ID and DATALISTID reach SetValueIfNotNull as
        ' Nothing when they were never loaded or assigned.
        dfi.SetValueIfNotNull("ID", value)

        ' Setting the DATAFORMITEM property 'DATALISTID'

        value = DATALISTID
        dfi.SetValueIfNotNull("DATALISTID", value)

        ' Setting the DATAFORMITEM property 'COLORSTYLE'

        value = COLORSTYLE
        ' COLORSTYLE is a non-nullable enum, so it always boxes to a value; a row that never
        ' received a color is passed as Yellow (0).
        dfi.SetValueIfNotNull("COLORSTYLE", value)

        Return dfi
      End Function

    End Class

  End Class
End Namespace
