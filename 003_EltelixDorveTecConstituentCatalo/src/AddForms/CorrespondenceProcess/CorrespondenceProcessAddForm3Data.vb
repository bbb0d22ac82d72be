' Holds the field values of a correspondence-process add form and converts them to and from a
' DataFormItem keyed by field name. Each constructor first applies the same defaults, then
' optionally fills fields from a load reply, a DataFormItem or an XML string. SetValues overwrites
' only the fields the item actually carries, so defaults survive for absent fields. ToDataFormItem
' goes the other way through BuildDataFormItemForSave, which writes the scalar fields and turns
' the EXCLUSIONS rows into nested items using the nested classes' own builders. The nested classes
' model repeating rows and follow the same read and write pattern.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.CorrespondenceProcess

  ''' <summary>
  ''' Sealed data class that overrides DataFormInstanceID, ToDataFormItem and
  ''' SetValuesFromDataFormItem from AddFormData.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class CorrespondenceProcessAddForm3Data
    Inherits AddFormData

#Region "Constructors"
    ''' <summary>
    ''' Used for a fresh add, where only the defaults are set. UPDATECONSTITUENTRECORD,
    ''' EXCLUDEDECEASED and EXCLUDEINACTIVE start True; CREATEOUTPUTIDSET, OVERWRITEOUTPUTIDSET and
    ''' HOUSEHOLDSINGLEMAIL start False; the exclusion date type starts at Today. The same seven
    ''' assignments are repeated in every constructor, so a changed default must be changed in all
    ''' four.
    ''' </summary>
    Public Sub New()
      ' Boolean.Parse of the literal text gives an ordinary True wrapped in a Nullable that has a
      ' value, not an unset Nullable.
      Me._UPDATECONSTITUENTRECORD = New System.Nullable(Of Boolean)(Boolean.Parse("True"))
      Me._CREATEOUTPUTIDSET = New System.Nullable(Of Boolean)(Boolean.Parse("False"))
      Me._OVERWRITEOUTPUTIDSET = New System.Nullable(Of Boolean)(Boolean.Parse("False"))
      ' Today is the enum's zero member, so this matches the backing field's default value anyway.
      Me._EXCLUSIONDATETYPECODE = EXCLUSIONDATETYPECODEVALUES.Today
      
      Me._EXCLUDEDECEASED = New System.Nullable(Of Boolean)(Boolean.Parse("True"))
      Me._EXCLUDEINACTIVE = New System.Nullable(Of Boolean)(Boolean.Parse("True"))
      
      Me._HOUSEHOLDSINGLEMAIL = New System.Nullable(Of Boolean)(Boolean.Parse("False"))
    End Sub

    ''' <summary>
    ''' Constructs the AddForm from a ServiceProxy DataFormLoadReply.
    ''' </summary>
    Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
      ' Defaults are set before loading so that any field the reply does not carry keeps its
      ' default.
      Me._UPDATECONSTITUENTRECORD = New System.Nullable(Of Boolean)(Boolean.Parse("True"))
      Me._CREATEOUTPUTIDSET = New System.Nullable(Of Boolean)(Boolean.Parse("False"))
      Me._OVERWRITEOUTPUTIDSET = New System.Nullable(Of Boolean)(Boolean.Parse("False"))
      Me._EXCLUSIONDATETYPECODE = EXCLUSIONDATETYPECODEVALUES.Today
      
      Me._EXCLUDEDECEASED = New System.Nullable(Of Boolean)(Boolean.Parse("True"))
      Me._EXCLUDEINACTIVE = New System.Nullable(Of Boolean)(Boolean.Parse("True"))
      
      Me._HOUSEHOLDSINGLEMAIL = New System.Nullable(Of Boolean)(Boolean.Parse("False"))
      ' A missing reply, or a reply without a DataFormItem, is not an error; the instance is then
      ' left with the defaults only.
      If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then Me.SetValues(reply.DataFormItem)
    End Sub

    ''' <summary>
    ''' Creates a new instance of the AddForm and initializes its property values
    ''' from the values in the DataFormItem.
    ''' </summary>
    Public Sub New(ByVal dfi As DataFormItem)
      Me._UPDATECONSTITUENTRECORD = New System.Nullable(Of Boolean)(Boolean.Parse("True"))
      Me._CREATEOUTPUTIDSET = New System.Nullable(Of Boolean)(Boolean.Parse("False"))
      Me._OVERWRITEOUTPUTIDSET = New System.Nullable(Of Boolean)(Boolean.Parse("False"))
      Me._EXCLUSIONDATETYPECODE = EXCLUSIONDATETYPECODEVALUES.Today
      
      Me._EXCLUDEDECEASED = New System.Nullable(Of Boolean)(Boolean.Parse("True"))
      Me._EXCLUDEINACTIVE = New System.Nullable(Of Boolean)(Boolean.Parse("True"))
      
      Me._HOUSEHOLDSINGLEMAIL = New System.Nullable(Of Boolean)(Boolean.Parse("False"))
      ' SetValues returns at once on Nothing, so passing Nothing yields an instance holding only
      ' the defaults.
      Me.SetValues(dfi)
    End Sub

    ''' <summary>
    ''' Creates a new instance of the AddForm from the data form item represented
    ''' by the specified XML string.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
      Me._UPDATECONSTITUENTRECORD = New System.Nullable(Of Boolean)(Boolean.Parse("True"))
      Me._CREATEOUTPUTIDSET = New System.Nullable(Of Boolean)(Boolean.Parse("False"))
      Me._OVERWRITEOUTPUTIDSET = New System.Nullable(Of Boolean)(Boolean.Parse("False"))
      Me._EXCLUSIONDATETYPECODE = EXCLUSIONDATETYPECODEVALUES.Today
      
      Me._EXCLUDEDECEASED = New System.Nullable(Of Boolean)(Boolean.Parse("True"))
      Me._EXCLUDEINACTIVE = New System.Nullable(Of Boolean)(Boolean.Parse("True"))
      
      Me._HOUSEHOLDSINGLEMAIL = New System.Nullable(Of Boolean)(Boolean.Parse("False"))
      ' The XML text is handed to the string overload of SetValuesFromDataFormItem after the
      ' defaults are set, so fields absent from it stay at their defaults.
      Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub
#End Region

#Region "Properties"

    Public Property NAME As String
    Public Property DESCRIPTION As String
    Public Property IDSETREGISTERID As System.Nullable(Of Global.System.Guid)
    ''' <summary>
    ''' <para>A Byte array representing the data stored in the LETTERFILE property</para>
    ''' </summary>
    Public Property LETTERFILE As Byte()
    Public Property LETTERFILENAME As String
    ''' <summary>
    ''' <para>A Byte array representing the data stored in the LABELFILE property</para>
    ''' </summary>
    Public Property LABELFILE As Byte()
    Public Property LABELFILENAME As String
    Public Property QUERYVIEWID As System.Nullable(Of Global.System.Guid)
    Public Property UPDATECONSTITUENTRECORD As System.Nullable(Of Global.System.Boolean)
    Public Property CORRESPONDENCECODEID As System.Nullable(Of Global.System.Guid)
    Public Property COMMENTS As String
    Public Property CREATEOUTPUTIDSET As System.Nullable(Of Global.System.Boolean)
    Public Property OUTPUTIDSETNAME As String
    Public Property OVERWRITEOUTPUTIDSET As System.Nullable(Of Global.System.Boolean)
    Public Property CONSTITUENTRECORDTYPEID As System.Nullable(Of Global.System.Guid)
    Public Property CONSTITUENTID As System.Nullable(Of Global.System.Guid)
    ''' <summary>
    ''' A public array field rather than a property. It stays Nothing until SetValues finds a
    ''' DATALISTIDS value, and a load replaces the whole array instead of appending to it.
    ''' </summary>
    Public DATALISTIDS() As DATALISTIDS_DATAITEM
    Private _EXCLUSIONDATETYPECODE As EXCLUSIONDATETYPECODEVALUES
      ''' <summary>
      ''' The numeric values are what travel. SetValues reads a Byte and casts it to this enum, and
      ''' the builder boxes the enum itself.
      ''' </summary>
      Public Enum EXCLUSIONDATETYPECODEVALUES As Integer
        Today = 0
        Specific_Date = 1
      End Enum
      ''' <summary>
      ''' Unlike the other settings this is not nullable, so it always carries a value, which is
      ''' Today when nothing else has been set.
      ''' </summary>
      Public Property EXCLUSIONDATETYPECODE As EXCLUSIONDATETYPECODEVALUES
        Get
          Return _EXCLUSIONDATETYPECODE
        End Get
        Set(ByVal value As EXCLUSIONDATETYPECODEVALUES)
          _EXCLUSIONDATETYPECODE = value
        End Set
      End Property
      Public Property EXCLUSIONASOFDATE As System.Nullable(Of Global.System.DateTime)
    Public Property EXCLUDEDECEASED As System.Nullable(Of Global.System.Boolean)
    Public Property EXCLUDEINACTIVE As System.Nullable(Of Global.System.Boolean)
    ''' <summary>
    ''' Loaded by SetValues and written back by BuildDataFormItemForSave as an array of nested
    ''' DataFormItems, one per row.
    ''' </summary>
    Public EXCLUSIONS() As EXCLUSIONS_DATAITEM
    ''' <summary>
    ''' Filled by SetValues in the same way as EXCLUSIONS, using its own row type of the same shape.
    ''' </summary>
    Public REQUIREDEXCLUSIONS() As REQUIREDEXCLUSIONS_DATAITEM
    ''' <summary>
    ''' Kept as plain text; neither direction parses it.
    ''' </summary>
    Public Property CUSTOMPARAMETERDATAFORMITEM As String
    Public Property HOUSEHOLDSINGLEMAIL As System.Nullable(Of Global.System.Boolean)
    Public Property EXPORTDEFINITIONID As System.Nullable(Of Global.System.Guid)
    Public Property SITEID As System.Nullable(Of Global.System.Guid)
#End Region

#Region "Methods"

    ''' <summary>
    ''' Every instance reports the same id, taken from CorrespondenceProcessAddForm3, whatever its
    ''' field values.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
      Get
        Return CorrespondenceProcessAddForm3.SpecId
      End Get
    End Property

    ''' <summary>
    ''' Builds a fresh DataFormItem on each call, so changes made to the result do not flow back
    ''' into this object.
    ''' </summary>
    Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Return Me.BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Merges rather than replaces. A field is assigned only when the item yields a value for it,
    ''' so properties not present in dfi keep what they held, such as the constructor defaults. Each
    ''' scratch local is reset before its read so that a read never starts from an earlier field's
    ''' value.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem) ' Version:2.91.1535.0
      If dfi Is Nothing Then Return
      Dim obj As Object = Nothing
      Dim fld As DataFormFieldValue = Nothing
      Dim s As String = Nothing
      Dim fv As Boolean
      Dim dt As System.Nullable(Of Global.System.DateTime)
      Dim enm As Byte
      Dim gd As Guid
      Dim cv As String = Nothing
      s = Nothing
      If dfi.TryGetValueForPropertyAssignment("NAME", s) Then Me.NAME = s
      cv = Nothing
      If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", cv) Then Me.DESCRIPTION = cv
      gd = Guid.Empty
      ' On a successful read the Guid is wrapped into the nullable property, which then has a
      ' value; a failed read leaves the property untouched.
      If dfi.TryGetValueForPropertyAssignment("IDSETREGISTERID", gd) Then Me.IDSETREGISTERID = gd
      obj = Nothing
      fld = Nothing
      ' Binary fields read the raw field value instead of using the typed helper, because the
      ' value may arrive either as a Byte array or as a string that must first be converted with
      ' DataListUtility.
      If dfi.TryGetValue("LETTERFILE", fld) Then
        If fld IsNot Nothing Then
          obj = fld.Value
          ' A Nothing or DBNull value leaves LETTERFILE as it was rather than clearing it.
          If obj IsNot Nothing AndAlso obj IsNot DBNull.Value Then
            If TypeOf obj Is String Then
              Me.LETTERFILE = DataListUtility.DataListStringValueToByteArray(CStr(obj))
            Else
              ' Any value that is neither a string nor a Byte array makes this cast throw an
              ' InvalidCastException.
              Me.LETTERFILE = CType(obj, Byte())
            End If
          End If
        End If
      End If
      s = Nothing
      If dfi.TryGetValueForPropertyAssignment("LETTERFILENAME", s) Then Me.LETTERFILENAME = s
      obj = Nothing
      fld = Nothing
      ' Same handling as LETTERFILE, applied to the label file.
      If dfi.TryGetValue("LABELFILE", fld) Then
        If fld IsNot Nothing Then
          obj = fld.Value
          If obj IsNot Nothing AndAlso obj IsNot DBNull.Value Then
            If TypeOf obj Is String Then
              Me.LABELFILE = DataListUtility.DataListStringValueToByteArray(CStr(obj))
            Else
              Me.LABELFILE = CType(obj, Byte())
            End If
          End If
        End If
      End If
      s = Nothing
      If dfi.TryGetValueForPropertyAssignment("LABELFILENAME", s) Then Me.LABELFILENAME = s
      gd = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("QUERYVIEWID", gd) Then Me.QUERYVIEWID = gd
      fv = False
      If dfi.TryGetValueForPropertyAssignment("UPDATECONSTITUENTRECORD", fv) Then Me.UPDATECONSTITUENTRECORD = fv
      gd = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("CORRESPONDENCECODEID", gd) Then Me.CORRESPONDENCECODEID = gd
      cv = Nothing
      If dfi.TryGetValueForPropertyAssignment("COMMENTS", cv) Then Me.COMMENTS = cv
      fv = False
      If dfi.TryGetValueForPropertyAssignment("CREATEOUTPUTIDSET", fv) Then Me.CREATEOUTPUTIDSET = fv
      s = Nothing
      If dfi.TryGetValueForPropertyAssignment("OUTPUTIDSETNAME", s) Then Me.OUTPUTIDSETNAME = s
      fv = False
      If dfi.TryGetValueForPropertyAssignment("OVERWRITEOUTPUTIDSET", fv) Then Me.OVERWRITEOUTPUTIDSET = fv
      gd = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("CONSTITUENTRECORDTYPEID", gd) Then Me.CONSTITUENTRECORDTYPEID = gd
      gd = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", gd) Then Me.CONSTITUENTID = gd
      obj = Nothing
      fld = Nothing
      ' A collection field holds an object whose Items member lists one DataFormItem per row. Each
      ' row is turned into a DATALISTIDS_DATAITEM through that class's SetValues.
      If dfi.TryGetValue("DATALISTIDS", fld) Then
        If fld IsNot Nothing Then
          obj = fld.Value
          If obj IsNot Nothing AndAlso obj IsNot DBNull.Value Then
            ' Late-bound member access: it compiles because obj is typed Object, and a value
            ' without an Items member throws at run time.
            obj = obj.Items
            If obj IsNot Nothing Then
              Dim ctlItms As New List(Of DATALISTIDS_DATAITEM)
              Dim ctlItm As DATALISTIDS_DATAITEM
              ' Each element is converted to DataFormItem as the loop runs, so an element of
              ' another type throws InvalidCastException.
              For Each i As DataFormItem In obj
                ctlItm = New DATALISTIDS_DATAITEM
                ctlItm.SetValues(i)
                ctlItms.Add(ctlItm)
              Next
              ' The rows are gathered in a list and turned into an array once, so the property is
              ' replaced in one step, and only after every row has been read.
              obj = ctlItms.ToArray()
              Me.DATALISTIDS = CType(obj, DATALISTIDS_DATAITEM())
            End If
          End If
        End If
      End If
      enm = 0
      ' The Byte is cast without a range check. 0 gives Today and 1 gives Specific_Date, while any
      ' other number, say 5, becomes an enum value with no named member and is stored as it is.
      If dfi.TryGetValueForPropertyAssignment("EXCLUSIONDATETYPECODE", enm) Then Me.EXCLUSIONDATETYPECODE = CType(enm, EXCLUSIONDATETYPECODEVALUES)
      ' dt is a Nullable that starts with no value and is used only here, so it needs no reset.
      If dfi.TryGetValueForPropertyAssignment("EXCLUSIONASOFDATE", dt) Then Me.EXCLUSIONASOFDATE = dt
      fv = False
      If dfi.TryGetValueForPropertyAssignment("EXCLUDEDECEASED", fv) Then Me.EXCLUDEDECEASED = fv
      fv = False
      If dfi.TryGetValueForPropertyAssignment("EXCLUDEINACTIVE", fv) Then Me.EXCLUDEINACTIVE = fv
      obj = Nothing
      fld = Nothing
      ' Same row loading as DATALISTIDS, producing EXCLUSIONS_DATAITEM rows.
      If dfi.TryGetValue("EXCLUSIONS", fld) Then
        If fld IsNot Nothing Then
          obj = fld.Value
          If obj IsNot Nothing AndAlso obj IsNot DBNull.Value Then
            obj = obj.Items
            If obj IsNot Nothing Then
              Dim ctlItms As New List(Of EXCLUSIONS_DATAITEM)
              Dim ctlItm As EXCLUSIONS_DATAITEM
              For Each i As DataFormItem In obj
                ctlItm = New EXCLUSIONS_DATAITEM
                ctlItm.SetValues(i)
                ctlItms.Add(ctlItm)
              Next
              obj = ctlItms.ToArray()
              Me.EXCLUSIONS = CType(obj, EXCLUSIONS_DATAITEM())
            End If
          End If
        End If
      End If
      obj = Nothing
      fld = Nothing
      ' Same row loading again, producing REQUIREDEXCLUSIONS_DATAITEM rows.
      If dfi.TryGetValue("REQUIREDEXCLUSIONS", fld) Then
        If fld IsNot Nothing Then
          obj = fld.Value
          If obj IsNot Nothing AndAlso obj IsNot DBNull.Value Then
            obj = obj.Items
            If obj IsNot Nothing Then
              Dim ctlItms As New List(Of REQUIREDEXCLUSIONS_DATAITEM)
              Dim ctlItm As REQUIREDEXCLUSIONS_DATAITEM
              For Each i As DataFormItem In obj
                ctlItm = New REQUIREDEXCLUSIONS_DATAITEM
                ctlItm.SetValues(i)
                ctlItms.Add(ctlItm)
              Next
              obj = ctlItms.ToArray()
              Me.REQUIREDEXCLUSIONS = CType(obj, REQUIREDEXCLUSIONS_DATAITEM())
            End If
          End If
        End If
      End If
      s = Nothing
      If dfi.TryGetValueForPropertyAssignment("CUSTOMPARAMETERDATAFORMITEM", s) Then Me.CUSTOMPARAMETERDATAFORMITEM = s
      fv = False
      If dfi.TryGetValueForPropertyAssignment("HOUSEHOLDSINGLEMAIL", fv) Then Me.HOUSEHOLDSINGLEMAIL = fv
      gd = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("EXPORTDEFINITIONID", gd) Then Me.EXPORTDEFINITIONID = gd
      gd = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("SITEID", gd) Then Me.SITEID = gd
    End Sub

    ''' <summary>
    ''' Every value goes through an Object variable. Boxing a Nullable that has no value produces
    ''' Nothing, so unset nullable properties reach SetValueIfNotNull as Nothing.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Dim obj As Object = Nothing
      obj = Me.NAME
      dfi.SetValueIfNotNull("NAME", obj)
      obj = Me.DESCRIPTION
      dfi.SetValueIfNotNull("DESCRIPTION", obj)
      obj = Me.IDSETREGISTERID
      dfi.SetValueIfNotNull("IDSETREGISTERID", obj)
      obj = Me.LETTERFILE
      dfi.SetValueIfNotNull("LETTERFILE", obj)
      obj = Me.LETTERFILENAME
      dfi.SetValueIfNotNull("LETTERFILENAME", obj)
      obj = Me.LABELFILE
      dfi.SetValueIfNotNull("LABELFILE", obj)
      obj = Me.LABELFILENAME
      dfi.SetValueIfNotNull("LABELFILENAME", obj)
      obj = Me.QUERYVIEWID
      dfi.SetValueIfNotNull("QUERYVIEWID", obj)
      obj = Me.UPDATECONSTITUENTRECORD
      dfi.SetValueIfNotNull("UPDATECONSTITUENTRECORD", obj)
      obj = Me.CORRESPONDENCECODEID
      dfi.SetValueIfNotNull("CORRESPONDENCECODEID", obj)
      obj = Me.COMMENTS
      dfi.SetValueIfNotNull("COMMENTS", obj)
      obj = Me.CREATEOUTPUTIDSET
      dfi.SetValueIfNotNull("CREATEOUTPUTIDSET", obj)
      obj = Me.OUTPUTIDSETNAME
      dfi.SetValueIfNotNull("OUTPUTIDSETNAME", obj)
      obj = Me.OVERWRITEOUTPUTIDSET
      dfi.SetValueIfNotNull("OVERWRITEOUTPUTIDSET", obj)
      ' The enum is not nullable, so obj is never Nothing here and a value is always passed on,
      ' which is Today by default.
      obj = Me.EXCLUSIONDATETYPECODE
      dfi.SetValueIfNotNull("EXCLUSIONDATETYPECODE", obj)
      obj = Me.EXCLUSIONASOFDATE
      dfi.SetValueIfNotNull("EXCLUSIONASOFDATE", obj)
      obj = Me.EXCLUDEDECEASED
      dfi.SetValueIfNotNull("EXCLUDEDECEASED", obj)
      obj = Me.EXCLUDEINACTIVE
      dfi.SetValueIfNotNull("EXCLUDEINACTIVE", obj)
      ' Rows are converted one by one with the nested class's own BuildDataFormItemForSave, and
      ' the resulting DataFormItem array replaces obj. When EXCLUSIONS is Nothing, obj stays
      ' Nothing.
      obj = Me.EXCLUSIONS
      If obj IsNot Nothing AndAlso obj IsNot DBNull.Value Then
        Dim ctls As New List(Of DataFormItem)
        Dim ctlNosForms As EXCLUSIONS_DATAITEM
        Dim ctlForms As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        ' The loop variable is typed EXCLUSIONS_DATAITEM, so each element of the late-bound array
        ' is converted to that type as it is read.
        For Each ctlNosForms In obj
          ctlForms = ctlNosForms.BuildDataFormItemForSave()
          ctls.Add(ctlForms)
        Next
        obj = ctls.ToArray()
      End If
      dfi.SetValueIfNotNull("EXCLUSIONS", obj)
      obj = Me.CUSTOMPARAMETERDATAFORMITEM
      dfi.SetValueIfNotNull("CUSTOMPARAMETERDATAFORMITEM", obj)
      obj = Me.HOUSEHOLDSINGLEMAIL
      dfi.SetValueIfNotNull("HOUSEHOLDSINGLEMAIL", obj)
      obj = Me.EXPORTDEFINITIONID
      dfi.SetValueIfNotNull("EXPORTDEFINITIONID", obj)
      obj = Me.SITEID
      dfi.SetValueIfNotNull("SITEID", obj)
      Return dfi
    End Function

#End Region

#Region "Sub-data item classes"

    ''' <summary>
    ''' Loading through the base-class entry point follows exactly the same merge rules as
    ''' SetValues.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Me.SetValues(dataFormItem)
    End Sub

    ''' <summary>
    ''' One row of the DATALISTIDS collection, read from and written to a nested DataFormItem using
    ''' the same keyed pattern as the outer form.
    ''' </summary>
    Public NotInheritable Class DATALISTIDS_DATAITEM

      Public Property QUERYID As System.Nullable(Of Global.System.Guid)
      Public Property DATALISTID As System.Nullable(Of Global.System.Guid)
      Public Property HASPARAMETERS As System.Nullable(Of Global.System.Boolean)

      ''' <summary>
      ''' Reads dfi directly; the outer SetValues calls it once for each element of the row loop.
      ''' </summary>
      Friend Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) ' Version:2.91.1535.0
        Dim obj As Object = Nothing
        Dim fld As DataFormFieldValue = Nothing
        Dim fv As Boolean
        Dim gd As Guid
        gd = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("QUERYID", gd) Then Me.QUERYID = gd
        gd = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("DATALISTID", gd) Then Me.DATALISTID = gd
        fv = False
        If dfi.TryGetValueForPropertyAssignment("HASPARAMETERS", fv) Then Me.HASPARAMETERS = fv
      End Sub

      ''' <summary>
      ''' Declared Friend, so only code in this assembly, such as the outer form, can build the row
      ''' item. Unset values box to Nothing, as in the outer builder.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim obj As Object = Nothing
        obj = Me.QUERYID
        dfi.SetValueIfNotNull("QUERYID", obj)
        obj = Me.DATALISTID
        dfi.SetValueIfNotNull("DATALISTID", obj)
        obj = Me.HASPARAMETERS
        dfi.SetValueIfNotNull("HASPARAMETERS", obj)
        Return dfi
      End Function

    End Class

    ''' <summary>
    ''' One EXCLUSIONS row, holding two Guids that are read and written under the keys ID and
    ''' SOLICITCODEID.
    ''' </summary>
    Public NotInheritable Class EXCLUSIONS_DATAITEM

      Public Property ID As System.Nullable(Of Global.System.Guid)
      Public Property SOLICITCODEID As System.Nullable(Of Global.System.Guid)

      Friend Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) ' Version:2.91.1535.0
        Dim obj As Object = Nothing
        Dim fld As DataFormFieldValue = Nothing
        Dim gd As Guid
        gd = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ID", gd) Then Me.ID = gd
        gd = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("SOLICITCODEID", gd) Then Me.SOLICITCODEID = gd
      End Sub

      ''' <summary>
      ''' Called once per row from the outer builder; the returned item becomes one element of the
      ''' EXCLUSIONS array.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim obj As Object = Nothing
        obj = Me.ID
        dfi.SetValueIfNotNull("ID", obj)
        obj = Me.SOLICITCODEID
        dfi.SetValueIfNotNull("SOLICITCODEID", obj)
        Return dfi
      End Function

    End Class

    ''' <summary>
    ''' One REQUIREDEXCLUSIONS row, with the same keys and handling as EXCLUSIONS_DATAITEM.
    ''' </summary>
    Public NotInheritable Class REQUIREDEXCLUSIONS_DATAITEM

      Public Property ID As System.Nullable(Of Global.System.Guid)
      Public Property SOLICITCODEID As System.Nullable(Of Global.System.Guid)

      ''' <summary>
      ''' Each Guid is assigned only when the row carries it, so a row without SOLICITCODEID leaves
      ''' that property Nothing.
      ''' </summary>
      Friend Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) ' Version:2.91.1535.0
        Dim obj As Object = Nothing
        Dim fld As DataFormFieldValue = Nothing
        Dim gd As Guid
        gd = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ID", gd) Then Me.ID = gd
        gd = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("SOLICITCODEID", gd) Then Me.SOLICITCODEID = gd
      End Sub

      Friend Function BuildDataFormItemForSave() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim obj As Object = Nothing
        obj = Me.ID
        dfi.SetValueIfNotNull("ID", obj)
        obj = Me.SOLICITCODEID
        dfi.SetValueIfNotNull("SOLICITCODEID", obj)
        Return dfi
      End Function

    End Class

#End Region

  End Class

End Namespace
