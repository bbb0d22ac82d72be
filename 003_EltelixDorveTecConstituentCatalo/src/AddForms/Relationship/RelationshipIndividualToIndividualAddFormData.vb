' Maps the field values of a relationship add form between a name-keyed DataFormItem and typed
' properties, in both directions. SetValues reads each field by name, converting boxed or string
' values into nullable Guids, booleans, dates, decimals and integers, and rebuilds the
' RELATIONSHIPS rows through the nested item class. BuildDataFormItemForSave, reached through
' ToDataFormItem, writes a subset back. The name, household, HASSPOUSE, CONSTITUENTTYPE and
' PRIMARYISCONSTITUENT fields are loaded but not sent on save. Every constructor that takes data
' funnels into SetValues, and the parameterless one leaves the property initializers in place.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.Relationship
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class RelationshipIndividualToIndividualAddFormData
  Inherits AddFormData

  ''' <summary>
  ''' Leaves every property at its initializer: flags initialized to False stay False, both soft
  ''' credit match factors stay 100, and everything else stays Nothing.
  ''' </summary>
  Public Sub New()
    MyBase.New()
  End Sub
  ''' <summary>
  ''' Fills the properties only when the reply and its DataFormItem are both present; otherwise the
  ''' instance keeps the same defaults as the parameterless constructor.
  ''' </summary>
  Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
    MyBase.New()
    If Not reply Is Nothing AndAlso Not reply.DataFormItem Is Nothing Then
      SetValues(reply.DataFormItem)
    End If
  End Sub
  Public Sub New(ByVal dfi As DataFormItem)
    MyBase.New()
    SetValues(dfi)
  End Sub
  ''' <summary>
  ''' Takes the item as XML text rather than a parsed DataFormItem, so the loaded values depend on
  ''' how SetValuesFromDataFormItem turns that text into fields.
  ''' </summary>
  Public Sub New(ByVal dataFormItemXml As String)
    MyBase.New()
    SetValuesFromDataFormItem(dataFormItemXml)
  End Sub

  Public Property CONSTITUENTNAME As String

  Public Property RECIPROCALCONSTITUENTID As System.Nullable(Of System.Guid)

  Public Property RECIPROCALTYPECODEID As System.Nullable(Of System.Guid)

  Public Property RELATIONSHIPTYPECODEID As System.Nullable(Of System.Guid)

  ''' <summary>
  ''' Because the initializer gives this nullable a value, a freshly built instance sends False on
  ''' save instead of leaving the field out; the other flags initialized to False behave the same
  ''' way.
  ''' </summary>
  Public Property ISSPOUSE As Global.System.Nullable(Of Boolean) = False

  Public Property STARTDATE As System.Nullable(Of Global.System.DateTime)

  Public Property ENDDATE As System.Nullable(Of Global.System.DateTime)

  Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As Global.System.Nullable(Of Boolean) = False

  ''' <summary>
  ''' Plain Decimal, not nullable, so it can never be missing: if the loaded item has no usable
  ''' value the 100 default survives, and save always writes a number.
  ''' </summary>
  Public Property PRIMARYSOFTCREDITMATCHFACTOR As Decimal = 100D

  Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As Global.System.Nullable(Of Boolean) = False

  Public Property RECIPROCALSOFTCREDITMATCHFACTOR As Decimal = 100D

  Public Property PRIMARYRECOGNITIONTYPECODEID As System.Nullable(Of System.Guid)

  Public Property RECIPROCALRECOGNITIONTYPECODEID As System.Nullable(Of System.Guid)

  Public Property CONSTITUENTBELONGSTOHOUSEHOLD As System.Nullable(Of Boolean)

  Public Property CONSTITUENTHOUSEHOLDNAME As String

  Public Property COPYCONTACTINFO As Global.System.Nullable(Of Boolean) = False

  Public Property HASSPOUSE As System.Nullable(Of Boolean)

  Public Property SKIP_ADDING_SECURITYGROUPS As Global.System.Nullable(Of Boolean) = False

  Public Property MEMBERSOFSAMEHOUSEHOLD As Global.System.Nullable(Of Boolean) = False

  Public Property COMMENTS As String

  Public Property CONSTITUENTTYPE As System.Nullable(Of Integer)

  ''' <summary>
  ''' Field rather than property; it is Nothing until a load finds a RELATIONSHIPS value or a caller
  ''' assigns an array, and save then leaves the field out.
  ''' </summary>
  Public RELATIONSHIPS As RelationshipIndividualToIndividualAddFormData.RELATIONSHIPS_DATAITEM()

  Public Property PRIMARYISCONSTITUENT As System.Nullable(Of Boolean)

  Public Property CONSTITUENTHOUSEHOLDID As System.Nullable(Of System.Guid)

  Public Property MARRIAGERELATIONSHIPID As System.Nullable(Of System.Guid)

  ''' <summary>
  ''' Identifies the form spec this data belongs to by returning the spec id declared on the
  ''' RelationshipIndividualToIndividualAddForm class.
  ''' </summary>
  Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
    Get
      Return RelationshipIndividualToIndividualAddForm.SpecId
    End Get
  End Property

  ''' <summary>
  ''' Save output holds only the fields BuildDataFormItemForSave writes, not everything SetValues
  ''' can read.
  ''' </summary>
  Public Overrides Function ToDataFormItem() As DataFormItem
    Return BuildDataFormItemForSave()
  End Function

  ''' <summary>
  ''' Merges rather than replaces: a Nothing item returns at once, and each property is assigned
  ''' only when its field is found, so fields missing from dfi keep whatever value the instance
  ''' already had.
  ''' </summary>
  Friend Sub SetValues(ByVal dfi As DataFormItem)
    If dfi Is Nothing Then
      Return
    End If

    Dim bValue As Boolean
    Dim dtValue As System.Nullable(Of System.DateTime)
    Dim value As Object = Nothing
    Dim fieldValue As DataFormFieldValue = Nothing
    Dim strValue As String = Nothing

    strValue = Nothing
    If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", strValue) Then
      Me.CONSTITUENTNAME = strValue
    End If
    Dim g As System.Guid = System.Guid.Empty

    ' The Guid buffer is reset to Guid.Empty before every lookup so each field starts from the
    ' same value and never starts from the Guid read for the previous field.
    g = System.Guid.Empty
    If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTID", g) Then
      Me.RECIPROCALCONSTITUENTID = g
    End If

    g = System.Guid.Empty
    If dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODEID", g) Then
      Me.RECIPROCALTYPECODEID = g
    End If

    g = System.Guid.Empty
    If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", g) Then
      Me.RELATIONSHIPTYPECODEID = g
    End If

    bValue = False
    If dfi.TryGetValueForPropertyAssignment("ISSPOUSE", bValue) Then
      Me.ISSPOUSE = bValue
    End If

    If dfi.TryGetValueForPropertyAssignment("STARTDATE", dtValue) Then
      Me.STARTDATE = dtValue
    End If

    If dfi.TryGetValueForPropertyAssignment("ENDDATE", dtValue) Then
      Me.ENDDATE = dtValue
    End If

    bValue = False
    If dfi.TryGetValueForPropertyAssignment("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", bValue) Then
      Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = bValue
    End If

    ' Read by hand instead of through TryGetValueForPropertyAssignment so that both string and
    ' boxed numeric values are accepted. A missing field, Nothing or DBNull leaves the value at
    ' 100; a boxed Decimal of 50 becomes 50; a string goes through DataListStringValueToDec.
    value = Nothing
    fieldValue = Nothing
    If dfi.TryGetValue("PRIMARYSOFTCREDITMATCHFACTOR", fieldValue) Then
      If Not fieldValue Is Nothing Then
        value = fieldValue.Value
        If Not value Is Nothing AndAlso value IsNot DBNull.Value Then
          If TypeOf (value) Is String Then
            Me.PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(value, String))
          Else
            Me.PRIMARYSOFTCREDITMATCHFACTOR = CType(value, Decimal)
          End If
        End If
      End If
    End If

    bValue = False
    If dfi.TryGetValueForPropertyAssignment("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", bValue) Then
      Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = bValue
    End If

    ' Same conversion as the primary factor, and it also falls back to the 100 initializer when
    ' the value is Nothing or DBNull.
    value = Nothing
    fieldValue = Nothing
    If dfi.TryGetValue("RECIPROCALSOFTCREDITMATCHFACTOR", fieldValue) Then
      If Not fieldValue Is Nothing Then
        value = fieldValue.Value
        If Not value Is Nothing AndAlso value IsNot DBNull.Value Then
          If TypeOf (value) Is String Then
            Me.RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(value, String))
          Else
            Me.RECIPROCALSOFTCREDITMATCHFACTOR = CType(value, Decimal)
          End If
        End If
      End If
    End If

    g = System.Guid.Empty
    If dfi.TryGetValueForPropertyAssignment("PRIMARYRECOGNITIONTYPECODEID", g) Then
      Me.PRIMARYRECOGNITIONTYPECODEID = g
    End If

    g = System.Guid.Empty
    If dfi.TryGetValueForPropertyAssignment("RECIPROCALRECOGNITIONTYPECODEID", g) Then
      Me.RECIPROCALRECOGNITIONTYPECODEID = g
    End If

    bValue = False
    If dfi.TryGetValueForPropertyAssignment("CONSTITUENTBELONGSTOHOUSEHOLD", bValue) Then
      Me.CONSTITUENTBELONGSTOHOUSEHOLD = bValue
    End If

    strValue = Nothing
    If dfi.TryGetValueForPropertyAssignment("CONSTITUENTHOUSEHOLDNAME", strValue) Then
      Me.CONSTITUENTHOUSEHOLDNAME = strValue
    End If

    bValue = False
    If dfi.TryGetValueForPropertyAssignment("COPYCONTACTINFO", bValue) Then
      Me.COPYCONTACTINFO = bValue
    End If

    bValue = False
    If dfi.TryGetValueForPropertyAssignment("HASSPOUSE", bValue) Then
      Me.HASSPOUSE = bValue
    End If

    bValue = False
    If dfi.TryGetValueForPropertyAssignment("SKIP_ADDING_SECURITYGROUPS", bValue) Then
      Me.SKIP_ADDING_SECURITYGROUPS = bValue
    End If

    bValue = False
    If dfi.TryGetValueForPropertyAssignment("MEMBERSOFSAMEHOUSEHOLD", bValue) Then
      Me.MEMBERSOFSAMEHOUSEHOLD = bValue
    End If

    strValue = Nothing
    If dfi.TryGetValueForPropertyAssignment("COMMENTS", strValue) Then
      Me.COMMENTS = strValue
    End If

    value = Nothing
    fieldValue = Nothing
    ' A string value is parsed with DataListStringValueToInt; any other non-null value is cast to
    ' Integer?, which throws if the boxed value cannot convert.
    If dfi.TryGetValue("CONSTITUENTTYPE", fieldValue) Then
      If Not fieldValue Is Nothing Then
        value = fieldValue.Value
        If Not value Is Nothing AndAlso value IsNot DBNull.Value Then
          If TypeOf (value) Is String Then
            Me.CONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(CType(value, String))
          Else
            Me.CONSTITUENTTYPE = CType(value, Integer?)
          End If
        End If
      End If
    End If


    value = Nothing
    fieldValue = Nothing
    ' The collection field holds an object whose Items are nested DataFormItems; each one becomes
    ' a RELATIONSHIPS_DATAITEM in the same order.
    If dfi.TryGetValue("RELATIONSHIPS", fieldValue) Then
      If Not fieldValue Is Nothing Then
        value = fieldValue.Value
        If Not value Is Nothing AndAlso value IsNot DBNull.Value Then
          ' Late-bound member access on Object, resolved at run time, so the value must expose an
          ' Items member or this line throws.
          value = value.Items
          If Not value Is Nothing Then
            Dim items As List(Of RelationshipIndividualToIndividualAddFormData.RELATIONSHIPS_DATAITEM) = New List(Of RelationshipIndividualToIndividualAddFormData.RELATIONSHIPS_DATAITEM)
            For Each dfiItem As DataFormItem In value
              Dim item As New RelationshipIndividualToIndividualAddFormData.RELATIONSHIPS_DATAITEM
              item.SetValues(dfiItem)
              items.Add(item)
            Next
            ' The whole array is replaced, not appended to, so a reload drops any rows set
            ' earlier; a field that is missing or null leaves the existing array untouched.
            value = items.ToArray
            Me.RELATIONSHIPS = DirectCast(value, RelationshipIndividualToIndividualAddFormData.RELATIONSHIPS_DATAITEM())
          End If
        End If
      End If
    End If

    bValue = False
    If dfi.TryGetValueForPropertyAssignment("PRIMARYISCONSTITUENT", bValue) Then
      Me.PRIMARYISCONSTITUENT = bValue
    End If

    g = System.Guid.Empty
    If dfi.TryGetValueForPropertyAssignment("CONSTITUENTHOUSEHOLDID", g) Then
      Me.CONSTITUENTHOUSEHOLDID = g
    End If

    g = System.Guid.Empty
    If dfi.TryGetValueForPropertyAssignment("MARRIAGERELATIONSHIPID", g) Then
      Me.MARRIAGERELATIONSHIPID = g
    End If

  End Sub

  ''' <summary>
  ''' Each nullable property is boxed into Object first; a Nullable with no value boxes to Nothing,
  ''' which is what SetValueIfNotNull receives for an unset property.
  ''' </summary>
  Private Function BuildDataFormItemForSave() As DataFormItem
    Dim dfi As New DataFormItem
    Dim value As Object = Nothing
    value = Me.RECIPROCALCONSTITUENTID
    dfi.SetValueIfNotNull("RECIPROCALCONSTITUENTID", value)

    value = Me.RECIPROCALTYPECODEID
    dfi.SetValueIfNotNull("RECIPROCALTYPECODEID", value)

    value = Me.RELATIONSHIPTYPECODEID
    dfi.SetValueIfNotNull("RELATIONSHIPTYPECODEID", value)

    value = Me.ISSPOUSE
    dfi.SetValueIfNotNull("ISSPOUSE", value)

    value = Me.STARTDATE
    dfi.SetValueIfNotNull("STARTDATE", value)

    value = Me.ENDDATE
    dfi.SetValueIfNotNull("ENDDATE", value)

    value = Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS
    dfi.SetValueIfNotNull("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", value)

    ' Since the factor is a non-nullable Decimal, the boxed value is never Nothing, so this field
    ' is passed on every save, as 100 when nothing changed it.
    value = Me.PRIMARYSOFTCREDITMATCHFACTOR
    dfi.SetValueIfNotNull("PRIMARYSOFTCREDITMATCHFACTOR", value)

    value = Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
    dfi.SetValueIfNotNull("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", value)

    value = Me.RECIPROCALSOFTCREDITMATCHFACTOR
    dfi.SetValueIfNotNull("RECIPROCALSOFTCREDITMATCHFACTOR", value)

    value = Me.PRIMARYRECOGNITIONTYPECODEID
    dfi.SetValueIfNotNull("PRIMARYRECOGNITIONTYPECODEID", value)

    value = Me.RECIPROCALRECOGNITIONTYPECODEID
    dfi.SetValueIfNotNull("RECIPROCALRECOGNITIONTYPECODEID", value)

    value = Me.COPYCONTACTINFO
    dfi.SetValueIfNotNull("COPYCONTACTINFO", value)

    value = Me.SKIP_ADDING_SECURITYGROUPS
    dfi.SetValueIfNotNull("SKIP_ADDING_SECURITYGROUPS", value)

    value = Me.MEMBERSOFSAMEHOUSEHOLD
    dfi.SetValueIfNotNull("MEMBERSOFSAMEHOUSEHOLD", value)

    value = Me.COMMENTS
    dfi.SetValueIfNotNull("COMMENTS", value)

    ' Each row is turned into its own DataFormItem in array order; when RELATIONSHIPS is Nothing,
    ' value stays Nothing and goes to SetValueIfNotNull as such.
    value = Me.RELATIONSHIPS
    If Not value Is Nothing AndAlso value IsNot DBNull.Value Then
      Dim items As List(Of DataFormItem) = New List(Of DataFormItem)
      For Each item As RelationshipIndividualToIndividualAddFormData.RELATIONSHIPS_DATAITEM In value
        Dim itemDFI As DataFormItem = item.BuildDataFormItemForSave()
        items.Add(itemDFI)
      Next
      value = items.ToArray
    End If
    dfi.SetValueIfNotNull("RELATIONSHIPS", value)

    value = Me.MARRIAGERELATIONSHIPID
    dfi.SetValueIfNotNull("MARRIAGERELATIONSHIPID", value)

    Return dfi

  End Function


''' <summary>
''' Override used by the base class and by the string constructor path, so any load that goes
''' through the base type lands in SetValues.
''' </summary>
Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
    Me.SetValues(dataFormItem)
  End Sub

  ''' <summary>
  ''' One row of the RELATIONSHIPS collection, with its own load and save pair that the outer class
  ''' calls once per row. Its two name fields and CONSTITUENTTYPE are loaded but not written back;
  ''' only the four Guid fields are saved.
  ''' </summary>
  Public NotInheritable Class RELATIONSHIPS_DATAITEM

    Public Property RELATIONSHIPCONSTITUENTNAME As String

    Public Property RELATIONSHIPCONSTITUENTID As System.Nullable(Of System.Guid)

    Public Property RELATIONSHIPTYPECODEID As System.Nullable(Of System.Guid)

    Public Property RECIPROCALCONSTITUENTNAME As String

    Public Property RECIPROCALCONSTITUENTID As System.Nullable(Of System.Guid)

    Public Property CONSTITUENTTYPE As System.Nullable(Of Integer)

    Public Property RECIPROCALTYPECODEID As System.Nullable(Of System.Guid)

    ''' <summary>
    ''' Called for each nested DataFormItem from the outer SetValues. As in the outer class, a
    ''' property changes only when its field is found, and because every row object is new, missing
    ''' fields stay Nothing.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)

      Dim value As Object = Nothing
      Dim fieldValue As DataFormFieldValue = Nothing
      Dim strValue As String = Nothing

      strValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPCONSTITUENTNAME", strValue) Then
        Me.RELATIONSHIPCONSTITUENTNAME = strValue
      End If
      ' Reset before each Guid lookup for the same reason as in the outer SetValues: no field
      ' starts from the previous field's Guid.
      Dim g As System.Guid = System.Guid.Empty

      g = System.Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPCONSTITUENTID", g) Then
        Me.RELATIONSHIPCONSTITUENTID = g
      End If

      g = System.Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", g) Then
        Me.RELATIONSHIPTYPECODEID = g
      End If

      strValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTNAME", strValue) Then
        Me.RECIPROCALCONSTITUENTNAME = strValue
      End If

      g = System.Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTID", g) Then
        Me.RECIPROCALCONSTITUENTID = g
      End If

      value = Nothing
      fieldValue = Nothing
      ' Same string or boxed integer handling as the outer CONSTITUENTTYPE:
      ' DataListStringValueToInt for text, a cast to Integer? for anything else that is neither
      ' Nothing nor DBNull.
      If dfi.TryGetValue("CONSTITUENTTYPE", fieldValue) Then
        If Not fieldValue Is Nothing Then
          value = fieldValue.Value
          If Not value Is Nothing AndAlso value IsNot DBNull.Value Then
            If TypeOf (value) Is String Then
              Me.CONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(CType(value, String))
            Else
              Me.CONSTITUENTTYPE = CType(value, Integer?)
            End If
          End If
        End If
      End If

      g = System.Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODEID", g) Then
        Me.RECIPROCALTYPECODEID = g
      End If

    End Sub

    ''' <summary>
    ''' Writes only the constituent, reciprocal constituent and both type code ids; a row whose ids
    ''' are all unset yields an empty DataFormItem, which still appears in the outer array.
    ''' </summary>
    Friend Function BuildDataFormItemForSave() As DataFormItem
      Dim dfi As New DataFormItem
      Dim value As Object = Nothing
      value = Me.RELATIONSHIPCONSTITUENTID
      dfi.SetValueIfNotNull("RELATIONSHIPCONSTITUENTID", value)

      value = Me.RELATIONSHIPTYPECODEID
      dfi.SetValueIfNotNull("RELATIONSHIPTYPECODEID", value)

      value = Me.RECIPROCALCONSTITUENTID
      dfi.SetValueIfNotNull("RECIPROCALCONSTITUENTID", value)

      value = Me.RECIPROCALTYPECODEID
      dfi.SetValueIfNotNull("RECIPROCALTYPECODEID", value)

      Return dfi

    End Function

  End Class

End Class
End Namespace
