' Holds the values of the smart field add form as typed properties and converts them to and from
' the platform's DataFormItem. Loading goes through SetValues, reached from the constructors or
' the SetValuesFromDataFormItem override. SetValues copies each named field present in the item
' and builds the two nested row arrays by calling SetValues on a new row object for each child
' item. Saving runs the other way: ToDataFormItem calls BuildDataFormItemForSave, which writes the
' scalar fields by name and turns each row array into an array of DataFormItems built by the rows'
' own BuildDataFormItemForSave. The class is compiled only when the ExcludeAddForms symbol is not
' defined.
#If Not ExcludeAddForms Then
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec

Namespace AddForms.SmartFieldInstance

  <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class SmartFieldAddFormData
    Inherits AddFormData

#Region "static members"

    ''' <summary>
    ''' Unit codes for DATEVALUEGROUPUNITCODE. SetValues reads the code as a Byte and assigns it
    ''' straight to this enum, so a stored 2 becomes Months. A byte outside 0 to 4 is kept as a bare
    ''' number with no named member.
    ''' </summary>
    Public Enum DATEVALUEGROUPUNITCODEVALUES
      Years = 0
      Quarters = 1
      Months = 2
      Weeks = 3
      Days = 4
    End Enum

#End Region

#Region "nested data items"

    ''' <summary>
    ''' One row of the SMARTFIELDVALUEGROUPS collection. The outer class calls its SetValues and
    ''' BuildDataFormItemForSave once per row when loading and saving.
    ''' </summary>
    Public NotInheritable Class SMARTFIELDVALUEGROUPS_DATAITEM
      Public Property ID As Nullable(Of System.Guid)
      Public Property MONEYVALUERANGE As Nullable(Of Decimal)
      Public Property INTEGERVALUERANGE As Nullable(Of Integer)
      Public Property DATEVALUERANGE As Nullable(Of Integer)
      Public Property GROUPNAME As String
      Public Property CURRENCYID As Nullable(Of System.Guid)

      ''' <summary>
      ''' Copies the row's fields from one DataFormItem. A field the item does not yield leaves the
      ''' matching property as it was, so on a fresh row it stays Nothing.
      ''' </summary>
      Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        Dim val As Object = Nothing
        Dim xmlVal As XmlTypes.DataForms.DataFormFieldValue = Nothing

        Dim str As String = Nothing
        Dim guid As System.Guid
        'ID
        guid = Nothing
        If dfi.TryGetValueForPropertyAssignment("ID", guid) Then
          Me.ID = guid
        End If
        'MONEYVALUERANGE
        val = Nothing
        xmlVal = Nothing
        ' Numeric fields are read as a raw DataFormFieldValue rather than through
        ' TryGetValueForPropertyAssignment. A value delivered as text is parsed with
        ' DataListUtility, and any other non-null value is converted implicitly from Object to the
        ' property type.
        If dfi.TryGetValue("MONEYVALUERANGE", xmlVal) Then
          If xmlVal IsNot Nothing Then
            val = xmlVal.Value
            ' DBNull and a missing value both leave MONEYVALUERANGE unset, so Nothing here means
            ' either that the field was not sent or that it was sent as null.
            If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
              If TypeOf val Is String Then
                Me.MONEYVALUERANGE = DataListUtility.DataListStringValueToDec(CStr(val))
              Else
                Me.MONEYVALUERANGE = val
              End If
            End If
          End If
        End If
        'INTEGERVALUERANGE
        val = Nothing
        xmlVal = Nothing
        If dfi.TryGetValue("INTEGERVALUERANGE", xmlVal) Then
          If xmlVal IsNot Nothing Then
            val = xmlVal.Value
            If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
              If TypeOf val Is String Then
                Me.INTEGERVALUERANGE = DataListUtility.DataListStringValueToInt(CStr(val))
              Else
                Me.INTEGERVALUERANGE = val
              End If
            End If
          End If
        End If
        'DATEVALUERANGE
        val = Nothing
        xmlVal = Nothing
        If dfi.TryGetValue("DATEVALUERANGE", xmlVal) Then
          If xmlVal IsNot Nothing Then
            val = xmlVal.Value
            If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
              If TypeOf val Is String Then
                Me.DATEVALUERANGE = DataListUtility.DataListStringValueToInt(CStr(val))
              Else
                Me.DATEVALUERANGE = val
              End If
            End If
          End If
        End If
        'GROUPNAME
        str = Nothing
        If dfi.TryGetValueForPropertyAssignment("GROUPNAME", str) Then
          Me.GROUPNAME = str
        End If
        'CURRENCYID
        guid = Nothing
        If dfi.TryGetValueForPropertyAssignment("CURRENCYID", guid) Then
          Me.CURRENCYID = guid
        End If

      End Sub

      ''' <summary>
      ''' Builds the row's save item field by field. A Nullable without a value boxes to Nothing
      ''' when it is put in val, so unset properties reach SetValueIfNotNull as Nothing rather than
      ''' as a default number or an empty Guid.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As XmlTypes.DataForms.DataFormItem
        Dim dfi As New XmlTypes.DataForms.DataFormItem
        Dim val As Object = Nothing

        val = ID
        dfi.SetValueIfNotNull("ID", val)

        val = MONEYVALUERANGE
        dfi.SetValueIfNotNull("MONEYVALUERANGE", val)

        val = INTEGERVALUERANGE
        dfi.SetValueIfNotNull("INTEGERVALUERANGE", val)

        val = DATEVALUERANGE
        dfi.SetValueIfNotNull("DATEVALUERANGE", val)

        val = GROUPNAME
        dfi.SetValueIfNotNull("GROUPNAME", val)

        val = CURRENCYID
        dfi.SetValueIfNotNull("CURRENCYID", val)

        Return dfi
      End Function

    End Class

    ''' <summary>
    ''' One row of the SITESSELECTED collection, carrying only the row ID and SITEID. It is loaded
    ''' and saved the same way as the value group rows.
    ''' </summary>
    Public NotInheritable Class SITESSELECTED_DATAITEM
      Public Property ID As Nullable(Of System.Guid)
      Public Property SITEID As Nullable(Of System.Guid)

      Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        Dim val As Object = Nothing
        Dim xmlVal As XmlTypes.DataForms.DataFormFieldValue = Nothing

        Dim guid As System.Guid
        'ID
        guid = Nothing
        If dfi.TryGetValueForPropertyAssignment("ID", guid) Then
          Me.ID = guid
        End If
        'SITEID
        guid = Nothing
        If dfi.TryGetValueForPropertyAssignment("SITEID", guid) Then
          Me.SITEID = guid
        End If

      End Sub

      Friend Function BuildDataFormItemForSave() As XmlTypes.DataForms.DataFormItem
        Dim dfi As New XmlTypes.DataForms.DataFormItem
        Dim val As Object = Nothing

        val = ID
        dfi.SetValueIfNotNull("ID", val)

        val = SITEID
        dfi.SetValueIfNotNull("SITEID", val)

        Return dfi
      End Function

    End Class

#End Region

#Region "constructors"

    ''' <summary>
    ''' The USEVALUEGROUP and SYSTEMFIELD auto-properties are seeded through their compiler backing
    ''' fields. Both therefore start as False instead of Nothing and are written as False on save
    ''' even if never loaded. Every constructor repeats this.
    ''' </summary>
    Public Sub New()
      Me._USEVALUEGROUP = False
      Me._SYSTEMFIELD = False
    End Sub

    ''' <summary>
    ''' Fills the instance from a load reply when the reply carries an item. With no reply, or no
    ''' item, the object keeps only the defaults above.
    ''' </summary>
    Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
      Me._USEVALUEGROUP = False
      Me._SYSTEMFIELD = False
      If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
        SetValues(reply.DataFormItem)
      End If
    End Sub

    ''' <summary>
    ''' SetValues returns at once for Nothing, so passing Nothing yields an object with just the
    ''' defaults.
    ''' </summary>
    Public Sub New(ByVal dfi As XmlTypes.DataForms.DataFormItem)
      Me._USEVALUEGROUP = False
      Me._SYSTEMFIELD = False
      SetValues(dfi)
    End Sub

    ''' <summary>
    ''' Hands the raw XML to the base class rather than to SetValues directly.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
      Me._USEVALUEGROUP = False
      Me._SYSTEMFIELD = False
      MyBase.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

#End Region

#Region "properties"

    Public Property DISPLAYNAME As String
    Public Property NAME As String
    Public Property DESCRIPTION As String
    Public Property SMARTFIELDDATAFORMITEM As String
    Public Property USEVALUEGROUP As Nullable(Of Boolean)
    ''' <summary>
    ''' Declared as a public field, not a property, unlike the scalar members. Nothing means no rows
    ''' were loaded or assigned, while a loaded value with an empty Items list gives an empty array.
    ''' </summary>
    Public SMARTFIELDVALUEGROUPS As SMARTFIELDVALUEGROUPS_DATAITEM()
    Public Property SYSTEMFIELD As Nullable(Of Boolean)
    ''' <summary>
    ''' Non-nullable, so it defaults to Years (0) when nothing is loaded.
    ''' </summary>
    Public Property DATEVALUEGROUPUNITCODE As DATEVALUEGROUPUNITCODEVALUES
    Public Property SOURCEQUERYVIEWCATALOGID As Nullable(Of System.Guid)
    Public Property VALUERECORDTYPEID As Nullable(Of System.Guid)
    Public Property HASSITEFILTER As Nullable(Of Boolean)
    Public SITESSELECTED As SITESSELECTED_DATAITEM()
    Public Property SITEFILTERENABLEDFORINSTANCE As Nullable(Of Boolean)
    Public Property USERCANDISABLESITEFILTERING As Nullable(Of Boolean)
    Public Property CURRENCYID As Nullable(Of System.Guid)
    Public Property SITEREQUIRED As Nullable(Of Boolean)

#End Region

#Region "base class overrides"

    Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
      Get
        ' Ties this data class to the spec ID declared on SmartFieldAddForm.
        Return SmartFieldAddForm.SpecId
      End Get
    End Property

    ''' <summary>
    ''' The save path used by the base class. Only the fields written in BuildDataFormItemForSave
    ''' reach the returned item.
    ''' </summary>
    Public Overrides Function ToDataFormItem() As XmlTypes.DataForms.DataFormItem
      Return BuildDataFormItemForSave()
    End Function

    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As XmlTypes.DataForms.DataFormItem)
      Me.SetValues(dataFormItem)
    End Sub

#End Region

#Region "set values lists from data form item"

    ''' <summary>
    ''' Field names are matched as strings and must agree with the form's field names. Fields absent
    ''' from dfi leave the current property value untouched, so a second call merges over earlier
    ''' values instead of clearing them.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      If dfi Is Nothing Then Return
      Dim val As Object = Nothing
      Dim xmlVal As XmlTypes.DataForms.DataFormFieldValue = Nothing

      Dim str As String = Nothing

      'DISPLAYNAME
      str = Nothing
      If dfi.TryGetValueForPropertyAssignment("DISPLAYNAME", str) Then
        Me.DISPLAYNAME = str
      End If
      'NAME
      str = Nothing
      If dfi.TryGetValueForPropertyAssignment("NAME", str) Then
        Me.NAME = str
      End If
      'DESCRIPTION
      str = Nothing
      If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", str) Then
        Me.DESCRIPTION = str
      End If
      'SMARTFIELDDATAFORMITEM
      str = Nothing
      If dfi.TryGetValueForPropertyAssignment("SMARTFIELDDATAFORMITEM", str) Then
        Me.SMARTFIELDDATAFORMITEM = str
      End If
      'USEVALUEGROUP
      Dim bln As Boolean = Nothing
      If dfi.TryGetValueForPropertyAssignment("USEVALUEGROUP", bln) Then
        Me.USEVALUEGROUP = bln
      End If
      'SMARTFIELDVALUEGROUPS
      val = Nothing
      xmlVal = Nothing
      If dfi.TryGetValue("SMARTFIELDVALUEGROUPS", xmlVal) Then
        If xmlVal IsNot Nothing Then
          val = xmlVal.Value
          If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
            ' val is typed as Object, so Items is resolved by late binding at run time. This
            ' relies on Option Strict Off and throws at run time if the value has no Items member.
            val = val.Items
            If val IsNot Nothing Then
              Dim dataItem As XmlTypes.DataForms.DataFormItem
              Dim item As SMARTFIELDVALUEGROUPS_DATAITEM
              Dim list As New List(Of SMARTFIELDVALUEGROUPS_DATAITEM)
              ' Each child DataFormItem becomes a new row, and the finished array replaces any
              ' previous one as a whole. For example, a value with three child items produces a
              ' three-element array.
              For Each dataItem In val
                item = New SMARTFIELDVALUEGROUPS_DATAITEM
                item.SetValues(dataItem)
                list.Add(item)
              Next
              val = list.ToArray
              Me.SMARTFIELDVALUEGROUPS = val

            End If
          End If
        End If
      End If
      'SYSTEMFIELD
      bln = Nothing
      If dfi.TryGetValueForPropertyAssignment("SYSTEMFIELD", bln) Then
        Me.SYSTEMFIELD = bln
      End If
      'DATEVALUEGROUPUNITCODE
      Dim tmpb As Byte = Nothing
      ' The code arrives as a Byte. For example, a stored 3 becomes Weeks.
      If dfi.TryGetValueForPropertyAssignment("DATEVALUEGROUPUNITCODE", tmpb) Then
        DATEVALUEGROUPUNITCODE = tmpb
      End If
      Dim guid As System.Guid
      'SOURCEQUERYVIEWCATALOGID
      guid = Nothing
      If dfi.TryGetValueForPropertyAssignment("SOURCEQUERYVIEWCATALOGID", guid) Then
        Me.SOURCEQUERYVIEWCATALOGID = guid
      End If
      'VALUERECORDTYPEID
      guid = Nothing
      If dfi.TryGetValueForPropertyAssignment("VALUERECORDTYPEID", guid) Then
        Me.VALUERECORDTYPEID = guid
      End If
      'HASSITEFILTER
      bln = Nothing
      If dfi.TryGetValueForPropertyAssignment("HASSITEFILTER", bln) Then
        Me.HASSITEFILTER = bln
      End If
      'SITESSELECTED
      val = Nothing
      xmlVal = Nothing
      If dfi.TryGetValue("SITESSELECTED", xmlVal) Then
        If xmlVal IsNot Nothing Then
          val = xmlVal.Value
          If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
            val = val.Items
            If val IsNot Nothing Then
              Dim dataItem As XmlTypes.DataForms.DataFormItem
              Dim item As SITESSELECTED_DATAITEM
              Dim list As New List(Of SITESSELECTED_DATAITEM)
              ' Same late-bound walk as the value groups, producing one SITESSELECTED_DATAITEM per
              ' child item in source order.
              For Each dataItem In val
                item = New SITESSELECTED_DATAITEM
                item.SetValues(dataItem)
                list.Add(item)
              Next
              val = list.ToArray
              Me.SITESSELECTED = val

            End If
          End If
        End If
      End If
      'SITEFILTERENABLEDFORINSTANCE
      bln = Nothing
      If dfi.TryGetValueForPropertyAssignment("SITEFILTERENABLEDFORINSTANCE", bln) Then
        Me.SITEFILTERENABLEDFORINSTANCE = bln
      End If
      'USERCANDISABLESITEFILTERING
      bln = Nothing
      If dfi.TryGetValueForPropertyAssignment("USERCANDISABLESITEFILTERING", bln) Then
        Me.USERCANDISABLESITEFILTERING = bln
      End If
      'CURRENCYID
      guid = Nothing
      If dfi.TryGetValueForPropertyAssignment("CURRENCYID", guid) Then
        Me.CURRENCYID = guid
      End If
      'SITEREQUIRED
      bln = Nothing
      If dfi.TryGetValueForPropertyAssignment("SITEREQUIRED", bln) Then
        Me.SITEREQUIRED = bln
      End If


    End Sub

#End Region

#Region "build data form item for save"

    ''' <summary>
    ''' Writes NAME, DESCRIPTION, SMARTFIELDDATAFORMITEM, USEVALUEGROUP, SMARTFIELDVALUEGROUPS,
    ''' SYSTEMFIELD, DATEVALUEGROUPUNITCODE, SOURCEQUERYVIEWCATALOGID, SITESSELECTED,
    ''' SITEFILTERENABLEDFORINSTANCE and CURRENCYID. DISPLAYNAME, VALUERECORDTYPEID, HASSITEFILTER,
    ''' USERCANDISABLESITEFILTERING and SITEREQUIRED are read by SetValues but not written here, so
    ''' a load-then-save round trip does not carry them.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As XmlTypes.DataForms.DataFormItem
      Dim dfi As New XmlTypes.DataForms.DataFormItem
      Dim val As Object = Nothing

      val = NAME
      dfi.SetValueIfNotNull("NAME", val)

      val = DESCRIPTION
      dfi.SetValueIfNotNull("DESCRIPTION", val)

      val = SMARTFIELDDATAFORMITEM
      dfi.SetValueIfNotNull("SMARTFIELDDATAFORMITEM", val)

      val = USEVALUEGROUP
      dfi.SetValueIfNotNull("USEVALUEGROUP", val)

      val = SMARTFIELDVALUEGROUPS
      ' When the array is Nothing, val stays Nothing and is passed on as such. Otherwise each row
      ' becomes its own DataFormItem, kept in array order.
      If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
        Dim list As New List(Of XmlTypes.DataForms.DataFormItem)
        For Each item As SMARTFIELDVALUEGROUPS_DATAITEM In val
          Dim dfiItem As XmlTypes.DataForms.DataFormItem = item.BuildDataFormItemForSave
          list.Add(dfiItem)
        Next
        val = list.ToArray
      End If
      dfi.SetValueIfNotNull("SMARTFIELDVALUEGROUPS", val)

      val = SYSTEMFIELD
      dfi.SetValueIfNotNull("SYSTEMFIELD", val)

      val = DATEVALUEGROUPUNITCODE
      ' val holds the boxed enum, which is never Nothing, so this field is always passed with a
      ' value, for example Years when nothing was loaded.
      dfi.SetValueIfNotNull("DATEVALUEGROUPUNITCODE", val)

      val = SOURCEQUERYVIEWCATALOGID
      dfi.SetValueIfNotNull("SOURCEQUERYVIEWCATALOGID", val)

      val = SITESSELECTED
      ' Converted the same way as the value groups: one DataFormItem per site row, or Nothing when
      ' the array was never set.
      If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
        Dim list As New List(Of XmlTypes.DataForms.DataFormItem)
        For Each item As SITESSELECTED_DATAITEM In val
          Dim dfiItem As XmlTypes.DataForms.DataFormItem = item.BuildDataFormItemForSave
          list.Add(dfiItem)
        Next
        val = list.ToArray
      End If
      dfi.SetValueIfNotNull("SITESSELECTED", val)

      val = SITEFILTERENABLEDFORINSTANCE
      dfi.SetValueIfNotNull("SITEFILTERENABLEDFORINSTANCE", val)

      val = CURRENCYID
      dfi.SetValueIfNotNull("CURRENCYID", val)

      Return dfi
    End Function

#End Region

  End Class

End Namespace

#End If
