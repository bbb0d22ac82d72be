' Holds the field values of one constituent batch row edit form and converts them to and from a
' DataFormItem, the name-keyed structure that the form service exchanges. Loading runs through
' SetValues. It copies each named field found in the item into the matching property, converts
' numbers and dates that arrive as text, and rebuilds the phone list row by row through the nested
' phone type's own SetValues. Saving runs the other way, through ToDataFormItem and
' BuildDataFormItemForSave, which write each property back under the same field name and write the
' phones as an array of child items. DataFormInstanceID ties the data to the edit form's spec
' identifier. Field names are spelled out on both the load side and the save side, so a key
' renamed in one place must be renamed in the other.
Namespace EditForms.ConstituentBatchRow
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentBatchRowEditFormData
  Inherits Eltelix.DorveTec.WebAPI.EditFormData


  ''' <summary>
  ''' Passes Nothing to the base instead of a record ID, and every property stays at its default
  ''' until it is set or loaded.
  ''' </summary>
  Public Sub New()
    MyBase.New(Nothing)
  End Sub


  ''' <summary>
  ''' request.RecordID is read before any null check, so request must not be Nothing. A missing
  ''' reply or a reply without a DataFormItem is tolerated and leaves every property at its default.
  ''' </summary>
  Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
    MyBase.new(request.RecordID)
    If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
      SetValues(reply.DataFormItem)
    End If
  End Sub


  '''<summary>
  ''' This constructor is used for creating an instance of the edit form using a data form item XML definition.
  '''</summary>
  '''<param name="dfi">The data form item used to initialize the edit form</param>
  Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
    MyBase.New()
    ' A Nothing item skips loading instead of failing, so the instance keeps its defaults.
    If (dfi IsNot Nothing) Then
      SetValues(dfi)
    End If
  End Sub


  ''' <summary>
  ''' Hands the XML text to SetValuesFromDataFormItem with a String argument, not to the
  ''' DataFormItem override below, so the text is parsed by that String overload.
  ''' </summary>
  Public Sub New(ByVal dataFormItemXml As String)
    SetValuesFromDataFormItem(dataFormItemXml)
  End Sub


  '''<summary>Gets or sets the value of the Is Organization field for the configured data form item instance.</summary>
  Public Property ISORGANIZATION() As ISORGANIZATIONVALUES


  Public Property KEYNAME() As String


  Public Property FIRSTNAME() As String


  Public Property MIDDLENAME() As String


  Public Property MAIDENNAME() As String


  Public Property NICKNAME() As String


  ''' <summary>
  ''' Code and reference IDs are nullable Guids, where Nothing means no value has been loaded or
  ''' set.
  ''' </summary>
  Public Property TITLECODEID() As Global.System.Nullable(Of System.Guid)


  Public Property SUFFIXCODEID() As Global.System.Nullable(Of System.Guid)


  ''' <summary>
  ''' On save this is written as its ToStorageString text. On load, a string value is parsed back
  ''' through DataListStringValueToFuzzyDate.
  ''' </summary>
  Public Property BIRTHDATE() As FuzzyDate


  Public Property GENDERCODE() As GENDERCODEVALUES


  Public Property WEBADDRESS() As String


  Public Property INDUSTRYCODEID() As Global.System.Nullable(Of System.Guid)


  Public Property PARENTCORPID() As Global.System.Nullable(Of System.Guid)


  Public Property NUMEMPLOYEES() As Global.System.Nullable(Of System.Int32)


  Public Property NUMSUBSIDIARIES() As Global.System.Nullable(Of System.Int32)


  Public Property ADDRESS_ADDRESSTYPECODEID() As Global.System.Nullable(Of System.Guid)


  Public Property ADDRESS_COUNTRYID() As Global.System.Nullable(Of System.Guid)


  Public Property ADDRESS_ADDRESSBLOCK() As String


  Public Property ADDRESS_CITY() As String


  Public Property ADDRESS_STATEID() As Global.System.Nullable(Of System.Guid)


  Public Property ADDRESS_POSTCODE() As String


  Public Property ADDRESS_DONOTMAIL() As Global.System.Nullable(Of System.Boolean)


  ''' <summary>
  ''' Stays Nothing until a PHONES field with items is loaded. SetValues then replaces the whole
  ''' array instead of merging into it.
  ''' </summary>
  Public PHONES() As PHONES_DATAITEM
  ''' <summary>
  ''' One phone row of the collection. It reads and writes its own fields with the same name-keyed
  ''' pattern as the outer form, so the parent can load and save the collection one item at a time.
  ''' </summary>
  Public NotInheritable Class PHONES_DATAITEM


    Public Property ID() As Global.System.Nullable(Of System.Guid)


    Public Property PHONETYPECODEID() As Global.System.Nullable(Of System.Guid)


    Public Property NUMBER() As String


    Public Property ISPRIMARY() As Global.System.Nullable(Of System.Boolean)


    Public Property SEQUENCE() As Global.System.Nullable(Of System.Int32)

    ''' <summary>
    ''' Only fields present in the item are assigned, and a missing field leaves the property at its
    ''' current value. guidValue and boolValue start as Guid.Empty and False, but they are copied
    ''' into a property only after a lookup succeeds.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
      Dim strValue As String = Nothing
      Dim guidValue As Guid = Nothing
      Dim boolValue As Boolean = Nothing
      Dim objValue As Object = Nothing
      If dfi.TryGetValueForPropertyAssignment("ID", guidValue) = True Then
        ID = guidValue
      End If
      If dfi.TryGetValueForPropertyAssignment("PHONETYPECODEID", guidValue) = True Then
        PHONETYPECODEID = guidValue
      End If
      If dfi.TryGetValueForPropertyAssignment("NUMBER", strValue) = True Then
        [NUMBER] = strValue
      End If
      If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", boolValue) = True Then
        ISPRIMARY = boolValue
      End If
      objValue = Nothing
      dffv = Nothing
      ' SEQUENCE is read raw because it may arrive as text. A string is converted with
      ' DataListStringValueToInt, any other value is assigned directly, and Nothing or DBNull
      ' leaves SEQUENCE unchanged.
      If dfi.TryGetValue("SEQUENCE", dffv) = True AndAlso dffv IsNot Nothing Then
        objValue = dffv.Value
        If objValue IsNot Nothing AndAlso objValue IsNot DBNull.Value Then
          If TypeOf objValue Is String Then
            Me.SEQUENCE = DataListUtility.DataListStringValueToInt(objValue)
          Else
            Me.SEQUENCE = objValue
          End If
        End If
      End If
    End Sub

    ''' <summary>
    ''' Writes each phone field under the same key that SetValues reads, so the save keys and load
    ''' keys stay in step. The parent calls this once per phone row.
    ''' </summary>
    Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Dim dataFormItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
      Dim objValue As Object = Nothing
      objValue = ID
      dataFormItem.SetValueIfNotNull("ID", objValue)

      objValue = PHONETYPECODEID
      dataFormItem.SetValueIfNotNull("PHONETYPECODEID", objValue)

      objValue = NUMBER
      dataFormItem.SetValueIfNotNull("NUMBER", objValue)

      objValue = ISPRIMARY
      dataFormItem.SetValueIfNotNull("ISPRIMARY", objValue)

      objValue = SEQUENCE
      dataFormItem.SetValueIfNotNull("SEQUENCE", objValue)

      Return dataFormItem
    End Function

  End Class


  Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID() As Global.System.Nullable(Of System.Guid)


  Public Property EMAILADDRESS_EMAILADDRESS() As String


  Public Property CUSTOMIDENTIFIER() As String


  Public Property SEQUENCE() As Global.System.Nullable(Of System.Int32)


  ''' <summary>
  ''' Returns the edit form's SpecId, which identifies the form spec this data belongs to.
  ''' </summary>
  Public Overrides ReadOnly Property DataFormInstanceID() As Guid
    Get
      Return ConstituentBatchRowEditForm.SpecId
    End Get
  End Property


  ''' <summary>
  ''' Public entry point for saving. It defers to the private builder, so the field list is kept in
  ''' one place.
  ''' </summary>
  Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
    Return BuildDataFormItemForSave()
  End Function


  ''' <summary>
  ''' Follows the same presence-based pattern as the phone row. The shared locals are reused from
  ''' field to field, which works because each one is read only right after its own lookup succeeds.
  ''' </summary>
  Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
    Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
    Dim strValue As String = Nothing
    Dim boolValue As Boolean = Nothing
    Dim guidValue As Guid = Nothing
    Dim objValue As Object = Nothing

    ' ISORGANIZATION and GENDERCODE arrive as a byte and are cast to their enums. For example, a
    ' stored 1 becomes Organization for ISORGANIZATION and Male for GENDERCODE, and a 2 becomes
    ' Female. A byte with no named member still casts, giving an unnamed enum value.
    Dim internalValue As Byte = Nothing

    If dfi.TryGetValueForPropertyAssignment("ISORGANIZATION", internalValue) = True Then
      ISORGANIZATION = CType(internalValue, ISORGANIZATIONVALUES)
    End If
    If dfi.TryGetValueForPropertyAssignment("KEYNAME", strValue) = True Then
      KEYNAME = strValue
    End If
    If dfi.TryGetValueForPropertyAssignment("FIRSTNAME", strValue) = True Then
      FIRSTNAME = strValue
    End If
    If dfi.TryGetValueForPropertyAssignment("MIDDLENAME", strValue) = True Then
      MIDDLENAME = strValue
    End If
    If dfi.TryGetValueForPropertyAssignment("MAIDENNAME", strValue) = True Then
      MAIDENNAME = strValue
    End If
    If dfi.TryGetValueForPropertyAssignment("NICKNAME", strValue) = True Then
      NICKNAME = strValue
    End If
    If dfi.TryGetValueForPropertyAssignment("TITLECODEID", guidValue) = True Then
      TITLECODEID = guidValue
    End If
    If dfi.TryGetValueForPropertyAssignment("SUFFIXCODEID", guidValue) = True Then
      SUFFIXCODEID = guidValue
    End If
    objValue = Nothing
    dffv = Nothing
    ' A string birth date is parsed with DataListStringValueToFuzzyDate. Any other non-null value
    ' is assigned to the FuzzyDate property as is, and DBNull or Nothing leaves BIRTHDATE
    ' untouched.
    If dfi.TryGetValue("BIRTHDATE", dffv) = True AndAlso dffv IsNot Nothing Then
      objValue = dffv.Value
      If objValue IsNot Nothing AndAlso objValue IsNot DBNull.Value Then
        If TypeOf objValue Is String Then
          Me.BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(objValue)
        Else
          Me.BIRTHDATE = objValue
        End If
      End If
    End If
    If dfi.TryGetValueForPropertyAssignment("GENDERCODE", internalValue) = True Then
      GENDERCODE = CType(internalValue, GENDERCODEVALUES)
    End If
    If dfi.TryGetValueForPropertyAssignment("WEBADDRESS", strValue) = True Then
      WEBADDRESS = strValue
    End If
    If dfi.TryGetValueForPropertyAssignment("INDUSTRYCODEID", guidValue) = True Then
      INDUSTRYCODEID = guidValue
    End If
    If dfi.TryGetValueForPropertyAssignment("PARENTCORPID", guidValue) = True Then
      PARENTCORPID = guidValue
    End If
    objValue = Nothing
    dffv = Nothing
    ' The count fields follow the raw-read pattern. Text goes through DataListStringValueToInt, a
    ' boxed number is assigned directly, and Nothing or DBNull keeps the previous count.
    If dfi.TryGetValue("NUMEMPLOYEES", dffv) = True AndAlso dffv IsNot Nothing Then
      objValue = dffv.Value
      If objValue IsNot Nothing AndAlso objValue IsNot DBNull.Value Then
        If TypeOf objValue Is String Then
          Me.NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(objValue)
        Else
          Me.NUMEMPLOYEES = objValue
        End If
      End If
    End If
    objValue = Nothing
    dffv = Nothing
    If dfi.TryGetValue("NUMSUBSIDIARIES", dffv) = True AndAlso dffv IsNot Nothing Then
      objValue = dffv.Value
      If objValue IsNot Nothing AndAlso objValue IsNot DBNull.Value Then
        If TypeOf objValue Is String Then
          Me.NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(objValue)
        Else
          Me.NUMSUBSIDIARIES = objValue
        End If
      End If
    End If
    If dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSTYPECODEID", guidValue) = True Then
      ADDRESS_ADDRESSTYPECODEID = guidValue
    End If
    If dfi.TryGetValueForPropertyAssignment("ADDRESS_COUNTRYID", guidValue) = True Then
      ADDRESS_COUNTRYID = guidValue
    End If
    If dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSBLOCK", strValue) = True Then
      ADDRESS_ADDRESSBLOCK = strValue
    End If
    If dfi.TryGetValueForPropertyAssignment("ADDRESS_CITY", strValue) = True Then
      ADDRESS_CITY = strValue
    End If
    If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATEID", guidValue) = True Then
      ADDRESS_STATEID = guidValue
    End If
    If dfi.TryGetValueForPropertyAssignment("ADDRESS_POSTCODE", strValue) = True Then
      ADDRESS_POSTCODE = strValue
    End If
    If dfi.TryGetValueForPropertyAssignment("ADDRESS_DONOTMAIL", boolValue) = True Then
      ADDRESS_DONOTMAIL = boolValue
    End If
    objValue = Nothing
    dffv = Nothing
    ' The PHONES value is a collection object whose Items member is read through late binding.
    ' Each child item becomes a new PHONES_DATAITEM, loaded by its own SetValues, in the same
    ' order as the source. If Items is Nothing, PHONES keeps its previous array. An empty Items
    ' produces an empty array.
    If dfi.TryGetValue("PHONES", dffv) = True AndAlso dffv IsNot Nothing Then
      objValue = dffv.Value
      If objValue IsNot Nothing AndAlso objValue IsNot DBNull.Value Then
        objValue = objValue.Items
        If objValue IsNot Nothing Then
          Dim list As New Global.System.Collections.Generic.List(Of PHONES_DATAITEM)()
          For Each dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In objValue
            Dim item As New PHONES_DATAITEM()
            item.SetValues(dataFormItem)
            list.Add(item)
          Next
          objValue = list.ToArray()
          Me.PHONES = objValue
        End If
      End If
    End If
    ' The email fields are flat scalars on the row, unlike phones, so they load like the other
    ' string and Guid fields.
    If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESSTYPECODEID", guidValue) = True Then
      EMAILADDRESS_EMAILADDRESSTYPECODEID = guidValue
    End If
    If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESS", strValue) = True Then
      EMAILADDRESS_EMAILADDRESS = strValue
    End If
    If dfi.TryGetValueForPropertyAssignment("CUSTOMIDENTIFIER", strValue) = True Then
      CUSTOMIDENTIFIER = strValue
    End If
    objValue = Nothing
    dffv = Nothing
    ' The row's own SEQUENCE is read separately from each phone's SEQUENCE, using the same
    ' text-or-value conversion.
    If dfi.TryGetValue("SEQUENCE", dffv) = True AndAlso dffv IsNot Nothing Then
      objValue = dffv.Value
      If objValue IsNot Nothing AndAlso objValue IsNot DBNull.Value Then
        If TypeOf objValue Is String Then
          Me.SEQUENCE = DataListUtility.DataListStringValueToInt(objValue)
        Else
          Me.SEQUENCE = objValue
        End If
      End If
    End If

  End Sub

  ''' <summary>
  ''' Builds the save item in the same field order that SetValues reads. Each value is boxed into
  ''' objValue and handed to SetValueIfNotNull under its field name.
  ''' </summary>
  Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
    Dim dataFormItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
    Dim objValue As Object = Nothing

    objValue = ISORGANIZATION
    dataFormItem.SetValueIfNotNull("ISORGANIZATION", objValue)
    objValue = KEYNAME
    dataFormItem.SetValueIfNotNull("KEYNAME", objValue)
    objValue = FIRSTNAME
    dataFormItem.SetValueIfNotNull("FIRSTNAME", objValue)
    objValue = MIDDLENAME
    dataFormItem.SetValueIfNotNull("MIDDLENAME", objValue)
    objValue = MAIDENNAME
    dataFormItem.SetValueIfNotNull("MAIDENNAME", objValue)
    objValue = NICKNAME
    dataFormItem.SetValueIfNotNull("NICKNAME", objValue)
    objValue = TITLECODEID
    dataFormItem.SetValueIfNotNull("TITLECODEID", objValue)
    objValue = SUFFIXCODEID
    dataFormItem.SetValueIfNotNull("SUFFIXCODEID", objValue)
    ' BIRTHDATE is the only scalar converted before storage. It is written as its storage string
    ' rather than as the FuzzyDate value itself.
    objValue = BIRTHDATE.ToStorageString()
    dataFormItem.SetValueIfNotNull("BIRTHDATE", objValue)
    ' Enums are boxed as enum values here, not as the bytes that SetValues reads them from.
    objValue = GENDERCODE
    dataFormItem.SetValueIfNotNull("GENDERCODE", objValue)
    objValue = WEBADDRESS
    dataFormItem.SetValueIfNotNull("WEBADDRESS", objValue)
    objValue = INDUSTRYCODEID
    dataFormItem.SetValueIfNotNull("INDUSTRYCODEID", objValue)
    objValue = PARENTCORPID
    dataFormItem.SetValueIfNotNull("PARENTCORPID", objValue)
    objValue = NUMEMPLOYEES
    dataFormItem.SetValueIfNotNull("NUMEMPLOYEES", objValue)
    objValue = NUMSUBSIDIARIES
    dataFormItem.SetValueIfNotNull("NUMSUBSIDIARIES", objValue)
    objValue = ADDRESS_ADDRESSTYPECODEID
    dataFormItem.SetValueIfNotNull("ADDRESS_ADDRESSTYPECODEID", objValue)
    objValue = ADDRESS_COUNTRYID
    dataFormItem.SetValueIfNotNull("ADDRESS_COUNTRYID", objValue)
    objValue = ADDRESS_ADDRESSBLOCK
    dataFormItem.SetValueIfNotNull("ADDRESS_ADDRESSBLOCK", objValue)
    objValue = ADDRESS_CITY
    dataFormItem.SetValueIfNotNull("ADDRESS_CITY", objValue)
    objValue = ADDRESS_STATEID
    dataFormItem.SetValueIfNotNull("ADDRESS_STATEID", objValue)
    objValue = ADDRESS_POSTCODE
    dataFormItem.SetValueIfNotNull("ADDRESS_POSTCODE", objValue)
    objValue = ADDRESS_DONOTMAIL
    dataFormItem.SetValueIfNotNull("ADDRESS_DONOTMAIL", objValue)
    ' Each phone row is turned into a child DataFormItem by its own builder, and the resulting
    ' array replaces objValue. If PHONES is Nothing, that Nothing is passed on to
    ' SetValueIfNotNull unchanged.
    objValue = PHONES
    If objValue IsNot Nothing AndAlso objValue IsNot DBNull.Value Then
      Dim list As New Global.System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)()
      For Each subItem As PHONES_DATAITEM In objValue
        Dim subDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = subItem.BuildDataFormItemForSave()
        list.Add(subDfi)
      Next
      objValue = list.ToArray()
    End If
    dataFormItem.SetValueIfNotNull("PHONES", objValue)
    objValue = EMAILADDRESS_EMAILADDRESSTYPECODEID
    dataFormItem.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESSTYPECODEID", objValue)
    objValue = EMAILADDRESS_EMAILADDRESS
    dataFormItem.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESS", objValue)
    objValue = CUSTOMIDENTIFIER
    dataFormItem.SetValueIfNotNull("CUSTOMIDENTIFIER", objValue)
    objValue = SEQUENCE
    dataFormItem.SetValueIfNotNull("SEQUENCE", objValue)

    Return dataFormItem
  End Function


  ''' <summary>
  ''' The base calls this override to load from an item. It only forwards to SetValues, so all the
  ''' loading logic stays in one method.
  ''' </summary>
  Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
    Me.SetValues(dataFormItem)
  End Sub


#Region "Nested types"

  ''' <summary>
  ''' Carried as a byte in the form data: 0 for Individual, 1 for Organization.
  ''' </summary>
  Public Enum ISORGANIZATIONVALUES
    Individual = 0
    Organization = 1
  End Enum


  ''' <summary>
  ''' Carried as a byte in the form data and cast directly, so these numbers must match the stored
  ''' codes.
  ''' </summary>
  Public Enum GENDERCODEVALUES
    Unknown = 0
    Male = 1
    Female = 2
  End Enum


#End Region

End Class
End Namespace
