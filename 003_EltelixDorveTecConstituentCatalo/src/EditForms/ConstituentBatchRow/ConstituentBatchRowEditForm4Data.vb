Imports System.CodeDom.Compiler

Namespace EditForms.ConstituentBatchRow

  ''' <summary>
  ''' Typed data for one staged constituent batch row. SetValues and BuildDataFormItemForSave are
  ''' the only mappings between these members and the service's field names, so each field name
  ''' appears in both and must match exactly.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class ConstituentBatchRowEditForm4Data
    Inherits Eltelix.DorveTec.WebAPI.EditFormData

    ''' <summary>
    ''' Builds a blank row. No record ID reaches the base, and every property and array keeps its
    ''' type default until a caller sets it or a later SetValuesFromDataFormItem call merges values
    ''' into it.
    ''' </summary>
    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' The record ID comes from the request, so request must not be Nothing. reply or its
    ''' DataFormItem may be Nothing, and then every property keeps its default.
    ''' </summary>
    Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
      ' The base constructor runs before any field is merged. The record ID is therefore in place
      ' even when the reply carries no item and SetValues is skipped.
      MyBase.New(request.RecordID)
      ' AndAlso short-circuits, so reply.DataFormItem is read only once reply is known to be
      ' non-Nothing. Either being Nothing gives the same result: a row with an ID and default
      ' values.
      If Not reply Is Nothing AndAlso Not reply.DataFormItem Is Nothing Then
        ' The instance is new, so the merge in SetValues acts here as a full load. A field missing
        ' from the item leaves its default, for example 0 for EDUCATIONALHISTORY_GPA and
        ' Individual for ISORGANIZATION.
        SetValues(reply.DataFormItem)
      End If
    End Sub

    ''' <summary>
    ''' No record ID is passed to the base here. A Nothing item leaves every property at its
    ''' default.
    ''' </summary>
    Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      ' There is no explicit MyBase call, so Visual Basic runs the base's parameterless
      ' constructor first. The row starts as if built by New() and is then filled from dfi.
      If Not dfi Is Nothing Then
        SetValues(dfi)
      End If
    End Sub

    ''' <summary>
    ''' Loading from XML is handed to the base class. This constructor has no Nothing check of its
    ''' own.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
        ' The XML string goes straight to the base implementation and skips this class's override.
        ' The base's parameterless constructor runs first, so no record ID is set by this
        ' constructor.
        MyBase.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

      ''' <summary>
      ''' SetValues reads this member as a Byte and casts it, and the save writes the boxed enum. A
      ''' stored byte of 2 loads as Household, and 1 loads as Organization.
      ''' </summary>
      Public Property ISORGANIZATION As ISORGANIZATIONVALUES

      ''' <summary>
      ''' SetValues and BuildDataFormItemForSave use the member name, KEYNAME, as the field name.
      ''' The same holds for every property and array field in this class and in the nested item
      ''' classes.
      ''' </summary>
      Public Property KEYNAME As String

      Public Property FIRSTNAME As String

      Public Property MIDDLENAME As String

      Public Property MAIDENNAME As String

      Public Property NICKNAME As String

      ''' <summary>
      ''' Code-table references are Nullable(Of Guid), and Nothing means unset. SetValues assigns a
      ''' plain Guid on success, so a load can give such a property a value but has no path that
      ''' sets it back to Nothing.
      ''' </summary>
      Public Property TITLECODEID As Global.System.Nullable(Of Guid)

      Public Property SUFFIXCODEID As Global.System.Nullable(Of Guid)

      ''' <summary>
      ''' On save this is sent as the string from ToStorageString. On load it comes either from text
      ''' through DataListStringValueToFuzzyDate or from a typed value by cast.
      ''' </summary>
      Public Property BIRTHDATE As FuzzyDate

      ''' <summary>
      ''' GENDERCODE belongs to the row itself and is separate from SPOUSE_GENDERCODE, which has its
      ''' own enum type even though both use the numbers 0 to 2.
      ''' </summary>
      Public Property GENDERCODE As GENDERCODEVALUES

      Public Property WEBADDRESS As String

      Public Property INDUSTRYCODEID As Global.System.Nullable(Of Guid)

      ''' <summary>
      ''' An unset PARENTCORPID boxes to Nothing on save. It is not turned into Guid.Empty, so "no
      ''' parent" and an explicit empty Guid stay different values.
      ''' </summary>
      Public Property PARENTCORPID As Global.System.Nullable(Of Guid)

      ''' <summary>
      ''' This is a nullable count. On load, text goes to DataListStringValueToInt and any other
      ''' value is cast. On save an empty Nullable boxes to Nothing, while 0 boxes to a real 0.
      ''' </summary>
      Public Property NUMEMPLOYEES As Global.System.Nullable(Of Int32)

      Public Property NUMSUBSIDIARIES As Global.System.Nullable(Of Int32)

      ''' <summary>
      ''' The ADDRESS_ members form one flat group for the row's own address. Each is loaded and
      ''' saved on its own, and nothing here checks that the group is complete or consistent, for
      ''' example a STATEID without a COUNTRYID.
      ''' </summary>
      Public Property ADDRESS_ADDRESSTYPECODEID As Global.System.Nullable(Of Guid)

      Public Property ADDRESS_COUNTRYID As Global.System.Nullable(Of Guid)

      Public Property ADDRESS_ADDRESSBLOCK As String

      Public Property ADDRESS_CITY As String

      Public Property ADDRESS_STATEID As Global.System.Nullable(Of Guid)

      Public Property ADDRESS_POSTCODE As String

      ''' <summary>
      ''' A nullable Boolean has three states: Nothing, True and False. SetValues reads it through a
      ''' plain Boolean, so a successful load always leaves True or False and never Nothing.
      ''' </summary>
      Public Property ADDRESS_DONOTMAIL As Global.System.Nullable(Of Boolean)

      Public Property ADDRESS_COUNTYCODEID As Global.System.Nullable(Of Guid)

      Public Property ADDRESS_OMITFROMVALIDATION As Global.System.Nullable(Of Boolean)

      Public Property ADDRESS_CONGRESSIONALDISTRICTCODEID As Global.System.Nullable(Of Guid)

      Public Property ADDRESS_STATEHOUSEDISTRICTCODEID As Global.System.Nullable(Of Guid)

      Public Property ADDRESS_STATESENATEDISTRICTCODEID As Global.System.Nullable(Of Guid)

      Public Property ADDRESS_LOCALPRECINCTCODEID As Global.System.Nullable(Of Guid)

      Public Property ADDRESS_INFOSOURCECODEID As Global.System.Nullable(Of Guid)

      Public Property ADDRESS_REGIONCODEID As Global.System.Nullable(Of Guid)

      ''' <summary>
      ''' This is a plain nullable DateTime. It is read straight into the nullable dtValue and saved
      ''' as a boxed DateTime, unlike the FuzzyDate and MonthDay members, which travel as storage
      ''' strings.
      ''' </summary>
      Public Property ADDRESS_LASTVALIDATIONATTEMPTDATE As Global.System.Nullable(Of Global.System.DateTime)

      Public Property ADDRESS_VALIDATIONMESSAGE As String

      ''' <summary>
      ''' This is a nullable integer with the same load path as NUMEMPLOYEES: a string goes through
      ''' DataListStringValueToInt, and a boxed number is cast with CType.
      ''' </summary>
      Public Property ADDRESS_CERTIFICATIONDATA As Global.System.Nullable(Of Int32)

      ''' <summary>
      ''' The collection members are public array fields, not properties. SetValues replaces the
      ''' array reference wholesale on load.
      ''' </summary>
      Public PHONES As PHONES_DATAITEM()

      ''' <summary>
      ''' The row's single e-mail address is split into a type code and the address text. Each part
      ''' is loaded and saved separately, so either can be set without the other.
      ''' </summary>
      Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID As Global.System.Nullable(Of Guid)

      Public Property EMAILADDRESS_EMAILADDRESS As String

      Public Property CUSTOMIDENTIFIER As String

      ''' <summary>
      ''' This is a nullable integer loaded through the same string-or-typed path as the other Int32
      ''' members. It is a separate member from PHONES_DATAITEM.SEQUENCE, which each phone entry
      ''' carries for itself.
      ''' </summary>
      Public Property SEQUENCE As Global.System.Nullable(Of Int32)

      Public Property ADDRESS_CART As String

      Public Property ADDRESS_DPC As String

      Public Property ADDRESS_LOT As String

      ''' <summary>
      ''' ADDRESS_STARTDATE and ADDRESS_ENDDATE are loaded and saved independently. No code here
      ''' compares the two or requires one when the other is set.
      ''' </summary>
      Public Property ADDRESS_STARTDATE As MonthDay

      Public Property ADDRESS_ENDDATE As MonthDay

      ''' <summary>
      ''' The four name-format members come as type and function pairs, one pair for the primary
      ''' addressee and one for the salutation. Each is an independent nullable Guid, and nothing
      ''' makes a pair be set together.
      ''' </summary>
      Public Property PRIMARYADDRESSEE_NAMEFORMATTYPECODEID As Global.System.Nullable(Of Guid)

      Public Property PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID As Global.System.Nullable(Of Guid)

      Public Property PRIMARYSALUTATION_NAMEFORMATTYPECODEID As Global.System.Nullable(Of Guid)

      Public Property PRIMARYSALUTATION_NAMEFORMATFUNCTIONID As Global.System.Nullable(Of Guid)

      ''' <summary>
      ''' ISDECEASED and DECEASEDDATE are independent members. Nothing here clears DECEASEDDATE when
      ''' ISDECEASED is False or requires a date when it is True.
      ''' </summary>
      Public Property ISDECEASED As Global.System.Nullable(Of Boolean)

      Public Property DECEASEDDATE As FuzzyDate

      ''' <summary>
      ''' The EDUCATIONALHISTORY_ members describe one education record as flat fields. Majors and
      ''' minors are held separately, in the EDUCATIONALMAJOR and EDUCATIONALMINOR arrays.
      ''' </summary>
      Public Property EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID As Global.System.Nullable(Of Guid)

      Public Property EDUCATIONALHISTORY_ISPRIMARYRECORD As Global.System.Nullable(Of Boolean)

      Public Property EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID As Global.System.Nullable(Of Guid)

      Public Property EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID As Global.System.Nullable(Of Guid)

      Public Property EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE As EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES

      ''' <summary>
      ''' This is a nullable year-like integer loaded through the same string-or-typed Int32 path. A
      ''' boxed Integer 2004, for example, takes the cast branch and is stored as 2004.
      ''' </summary>
      Public Property EDUCATIONALHISTORY_CLASSOF As Global.System.Nullable(Of Int32)

      Public Property EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID As Global.System.Nullable(Of Guid)

      ''' <summary>
      ''' Unlike the other numeric members this one is not nullable. See the note in SetValues.
      ''' </summary>
      Public Property EDUCATIONALHISTORY_GPA As Decimal

      ''' <summary>
      ''' The start and end fuzzy dates of the education record follow the BIRTHDATE pattern on both
      ''' load and save. Nothing compares one with the other.
      ''' </summary>
      Public Property EDUCATIONALHISTORY_STARTDATE As FuzzyDate

      Public Property EDUCATIONALHISTORY_ENDDATE As FuzzyDate

      Public Property EDUCATIONALHISTORY_KNOWNNAME As String

      Public Property EDUCATIONALHISTORY_FRATERNITY As String

      ''' <summary>
      ''' SPOUSEID and the SPOUSE_ name fields are separate members. Both can be set on the same
      ''' row, and no code here makes one take precedence over the other.
      ''' </summary>
      Public Property SPOUSEID As Global.System.Nullable(Of Guid)

      Public Property SPOUSE_RELATIONSHIPTYPECODEID As Global.System.Nullable(Of Guid)

      Public Property SPOUSE_RECIPROCALTYPECODEID As Global.System.Nullable(Of Guid)

      Public Property SPOUSE_KEYNAME As String

      Public Property SPOUSE_FIRSTNAME As String

      Public Property SPOUSE_MIDDLENAME As String

      Public Property SPOUSE_MAIDENNAME As String

      Public Property SPOUSE_NICKNAME As String

      Public Property SPOUSE_TITLECODEID As Global.System.Nullable(Of Guid)

      Public Property SPOUSE_SUFFIXCODEID As Global.System.Nullable(Of Guid)

      Public Property SPOUSE_GENDERCODE As SPOUSE_GENDERCODEVALUES

      Public Property SPOUSE_BIRTHDATE As FuzzyDate

      Public Property SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID As Global.System.Nullable(Of Guid)

      Public Property SPOUSE_EMAILADDRESS_EMAILADDRESS As String

      ''' <summary>
      ''' The three SPOUSE_COPY_ flags are nullable Booleans loaded through the Boolean scratch
      ''' variable. After a successful load each holds True or False, never Nothing.
      ''' </summary>
      Public Property SPOUSE_COPY_ADDRESS As Global.System.Nullable(Of Boolean)

      Public Property SPOUSE_COPY_PHONENUMBER As Global.System.Nullable(Of Boolean)

      Public Property SPOUSE_COPY_EMAILADDRESS As Global.System.Nullable(Of Boolean)

      ''' <summary>
      ''' PRIMARYBUSINESSID and the PRIMARYBUSINESS_ detail fields are independent, just as SPOUSEID
      ''' and the SPOUSE_ fields are. Both may be present on one row.
      ''' </summary>
      Public Property PRIMARYBUSINESSID As Global.System.Nullable(Of Guid)

      Public Property PRIMARYBUSINESS_RELATIONSHIPTYPECODEID As Global.System.Nullable(Of Guid)

      Public Property PRIMARYBUSINESS_RECIPROCALTYPECODEID As Global.System.Nullable(Of Guid)

      Public Property PRIMARYBUSINESS_KEYNAME As String

      ''' <summary>
      ''' The primary business has a single phone held as two flat members. The row's own phones are
      ''' in the PHONES array.
      ''' </summary>
      Public Property PRIMARYBUSINESS_PHONE_PHONETYPECODEID As Global.System.Nullable(Of Guid)

      Public Property PRIMARYBUSINESS_PHONE_NUMBER As String

      Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID As Global.System.Nullable(Of Guid)

      Public Property PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS As String

      Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID As Global.System.Nullable(Of Guid)

      Public Property PRIMARYBUSINESS_ADDRESS_COUNTRYID As Global.System.Nullable(Of Guid)

      Public Property PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK As String

      Public Property PRIMARYBUSINESS_ADDRESS_CITY As String

      Public Property PRIMARYBUSINESS_ADDRESS_STATEID As Global.System.Nullable(Of Guid)

      Public Property PRIMARYBUSINESS_ADDRESS_POSTCODE As String

      Public Property PRIMARYBUSINESS_ADDRESS_CART As String

      Public Property PRIMARYBUSINESS_ADDRESS_DPC As String

      Public Property PRIMARYBUSINESS_ADDRESS_LOT As String

      Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAIL As Global.System.Nullable(Of Boolean)

      Public Property PRIMARYBUSINESS_INDUSTRYCODEID As Global.System.Nullable(Of Guid)

      Public Property PRIMARYBUSINESS_NUMEMPLOYEES As Global.System.Nullable(Of Int32)

      Public Property PRIMARYBUSINESS_NUMSUBSIDIARIES As Global.System.Nullable(Of Int32)

      Public Property PRIMARYBUSINESS_WEBADDRESS As String

      Public Property PRIMARYBUSINESS_PARENTCORPID As Global.System.Nullable(Of Guid)

      ''' <summary>
      ''' CONSTITUENCY entries keep their order on load, following the order of the loaded Items.
      ''' They keep it again on save, following the order of the array.
      ''' </summary>
      Public CONSTITUENCY As CONSTITUENCY_DATAITEM()

      Public INTEREST As INTEREST_DATAITEM()

      Public EDUCATIONALMAJOR As EDUCATIONALMAJOR_DATAITEM()

      Public EDUCATIONALMINOR As EDUCATIONALMINOR_DATAITEM()

      ''' <summary>
      ''' This nullable Guid is loaded and saved like the code-table IDs. No code here reads it to
      ''' limit what else is loaded or saved.
      ''' </summary>
      Public Property CONSTIT_SECURITY_ATTRIBUTEID As Global.System.Nullable(Of Guid)

      ''' <summary>
      ''' GROUPTYPEID, GROUPSTARTDATE, GROUPDESCRIPTION and GROUPMEMBERS are loaded and saved like
      ''' any other member. Nothing here ties them to ISORGANIZATION being Constituent_Group.
      ''' </summary>
      Public Property GROUPTYPEID As Global.System.Nullable(Of Guid)

      Public Property GROUPSTARTDATE As Global.System.Nullable(Of Global.System.DateTime)

      Public Property GROUPDESCRIPTION As String

      Public GROUPMEMBERS As GROUPMEMBERS_DATAITEM()



#Region "Rule Data"

    ''' <summary>
    ''' Ties this data to the ConstituentBatchRowEditForm4 spec. Loading or saving with another
    ''' form's data would mismatch field names.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As Guid
      Get
        ' Each read returns the shared SpecId, so every instance reports the same form ID no
        ' matter how it was constructed.
        Return ConstituentBatchRowEditForm4.SpecId
      End Get
    End Property

#End Region

#Region " SetValues/BuildDataFormItem "
    ''' <summary>
    ''' Always produces the save shape. Collections are converted item by item, and Nothing-valued
    ''' properties go through SetValueIfNotNull.
    ''' </summary>
    Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      ' Each call builds a new DataFormItem from the current property values. An item obtained
      ' before later edits does not reflect those edits.
      Return BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' This is a merge, not a reset. Only fields present in the item are assigned, and every
    ''' property whose field is missing keeps the value it already had.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      ' The scratch variables below are shared by the blocks of the same kind that follow.
      ' booleanValue, byteValue and guidValue have no initializer and start at their type
      ' defaults.
      Dim booleanValue As Boolean
      Dim byteValue As Byte
      Dim dtValue As Global.System.Nullable(Of Global.System.DateTime)
      Dim guidValue As Guid
      ' val and dffv serve the blocks that read a raw DataFormFieldValue instead of using the Try
      ' helper: fuzzy dates, MonthDay values, Int32 fields, the Decimal GPA and the five child
      ' arrays.
      Dim val As Object = Nothing
      Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
      Dim stringValue As String = Nothing

      ' Each scratch variable is reset before its read so one field's value cannot carry into the
      ' next field's assignment.
      byteValue = 0
      ' The enum is read as a Byte and converted with CType, which does no range check. A stored
      ' byte outside the declared members, such as 9, becomes an undefined enum value rather than
      ' an error.
      If dfi.TryGetValueForPropertyAssignment("ISORGANIZATION", byteValue) Then
        ' The cast keeps the raw number. A stored 3 becomes Constituent_Group and a stored 0
        ' becomes Individual.
        Me.ISORGANIZATION = CType(byteValue, ISORGANIZATIONVALUES)
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("KEYNAME", stringValue) Then
        Me.KEYNAME = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("FIRSTNAME", stringValue) Then
        Me.FIRSTNAME = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("MIDDLENAME", stringValue) Then
        Me.MIDDLENAME = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("MAIDENNAME", stringValue) Then
        Me.MAIDENNAME = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("NICKNAME", stringValue) Then
        Me.NICKNAME = stringValue
      End If

      guidValue = Guid.Empty
      ' On success the Guid is wrapped into a Nullable that has a value. If the helper reports
      ' success with Guid.Empty, TITLECODEID holds Guid.Empty, which is saved as a real value
      ' rather than as unset.
      If dfi.TryGetValueForPropertyAssignment("TITLECODEID", guidValue) Then
        Me.TITLECODEID = guidValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("SUFFIXCODEID", guidValue) Then
        Me.SUFFIXCODEID = guidValue
      End If

      ' A field value may arrive as a string from a data list or already typed. Both forms are
      ' accepted, and null or DBNull leaves BIRTHDATE unchanged.
      val = Nothing
      dffv = Nothing
      ' TryGetValue hands back the raw DataFormFieldValue, so this block does its own checks. dffv
      ' is tested before dffv.Value is read, and val before TypeOf, so each step runs only on a
      ' non-Nothing object.
      If dfi.TryGetValue("BIRTHDATE", dffv) Then
        If Not dffv Is Nothing Then
          val = dffv.Value
          If (Not val Is Nothing) AndAlso (val IsNot DBNull.Value) Then
            If TypeOf (val) Is String Then
              ' Parsing is left to DataListStringValueToFuzzyDate. An exception it raises
              ' propagates out of SetValues and ends the load at this point, with the fields above
              ' already assigned.
              Me.BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(val, String))
            Else
              ' When val is neither a string nor a FuzzyDate and no conversion applies, this cast
              ' throws. The load stops here, and the fields merged above keep their new values.
              Me.BIRTHDATE = CType(val, FuzzyDate)
            End If
          End If
        End If
      End If

      byteValue = 0
      If dfi.TryGetValueForPropertyAssignment("GENDERCODE", byteValue) Then
        ' A byte of 1 gives Male and 2 gives Female. A byte of 0, the value byteValue is reset to,
        ' gives Unknown.
        Me.GENDERCODE = CType(byteValue, GENDERCODEVALUES)
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("WEBADDRESS", stringValue) Then
        Me.WEBADDRESS = stringValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("INDUSTRYCODEID", guidValue) Then
        Me.INDUSTRYCODEID = guidValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("PARENTCORPID", guidValue) Then
        Me.PARENTCORPID = guidValue
      End If

      val = Nothing
      dffv = Nothing
      ' A string value goes through the data-list integer parser, and any other value is cast
      ' straight to Nullable(Of Int32). Null or DBNull leaves the property unchanged.
      If dfi.TryGetValue("NUMEMPLOYEES", dffv) Then
        If Not dffv Is Nothing Then
          val = dffv.Value
          If (Not val Is Nothing) AndAlso (val IsNot DBNull.Value) Then
            If TypeOf (val) Is String Then
              ' The string branch covers values that arrive as text. For example, the text form of
              ' a count goes to DataListStringValueToInt, and its result is assigned as is.
              Me.NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(CType(val, String))
            Else
              ' CType from a boxed Integer to Nullable(Of Int32) yields a Nullable with that
              ' value. A boxed 40, for example, becomes 40, and NUMEMPLOYEES is non-Nothing
              ' whenever this line runs.
              Me.NUMEMPLOYEES = CType(val, Global.System.Nullable(Of Int32))
            End If
          End If
        End If
      End If

      val = Nothing
      dffv = Nothing
      If dfi.TryGetValue("NUMSUBSIDIARIES", dffv) Then
        If Not dffv Is Nothing Then
          val = dffv.Value
          If (Not val Is Nothing) AndAlso (val IsNot DBNull.Value) Then
            If TypeOf (val) Is String Then
              Me.NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(CType(val, String))
            Else
              Me.NUMSUBSIDIARIES = CType(val, Global.System.Nullable(Of Int32))
            End If
          End If
        End If
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSTYPECODEID", guidValue) Then
        Me.ADDRESS_ADDRESSTYPECODEID = guidValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("ADDRESS_COUNTRYID", guidValue) Then
        Me.ADDRESS_COUNTRYID = guidValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSBLOCK", stringValue) Then
        Me.ADDRESS_ADDRESSBLOCK = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("ADDRESS_CITY", stringValue) Then
        Me.ADDRESS_CITY = stringValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATEID", guidValue) Then
        Me.ADDRESS_STATEID = guidValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("ADDRESS_POSTCODE", stringValue) Then
        Me.ADDRESS_POSTCODE = stringValue
      End If

      ' Assigning Nothing to a Boolean sets it to False.
      booleanValue = Nothing
      ' booleanValue is a plain Boolean. On success ADDRESS_DONOTMAIL becomes a Nullable holding
      ' True or False and no longer reads as Nothing.
      If dfi.TryGetValueForPropertyAssignment("ADDRESS_DONOTMAIL", booleanValue) Then
        Me.ADDRESS_DONOTMAIL = booleanValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("ADDRESS_COUNTYCODEID", guidValue) Then
        Me.ADDRESS_COUNTYCODEID = guidValue
      End If

      booleanValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("ADDRESS_OMITFROMVALIDATION", booleanValue) Then
        Me.ADDRESS_OMITFROMVALIDATION = booleanValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("ADDRESS_CONGRESSIONALDISTRICTCODEID", guidValue) Then
        Me.ADDRESS_CONGRESSIONALDISTRICTCODEID = guidValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATEHOUSEDISTRICTCODEID", guidValue) Then
        Me.ADDRESS_STATEHOUSEDISTRICTCODEID = guidValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATESENATEDISTRICTCODEID", guidValue) Then
        Me.ADDRESS_STATESENATEDISTRICTCODEID = guidValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("ADDRESS_LOCALPRECINCTCODEID", guidValue) Then
        Me.ADDRESS_LOCALPRECINCTCODEID = guidValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("ADDRESS_INFOSOURCECODEID", guidValue) Then
        Me.ADDRESS_INFOSOURCECODEID = guidValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("ADDRESS_REGIONCODEID", guidValue) Then
        Me.ADDRESS_REGIONCODEID = guidValue
      End If

      ' dtValue is already a Nullable(Of DateTime). On success the property receives the Nullable
      ' as it stands, with or without a value, unlike the Guid and Boolean blocks, which always
      ' assign a value.
      If dfi.TryGetValueForPropertyAssignment("ADDRESS_LASTVALIDATIONATTEMPTDATE", dtValue) Then
        Me.ADDRESS_LASTVALIDATIONATTEMPTDATE = dtValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("ADDRESS_VALIDATIONMESSAGE", stringValue) Then
        Me.ADDRESS_VALIDATIONMESSAGE = stringValue
      End If

      val = Nothing
      dffv = Nothing
      ' This follows the same null and type handling as NUMEMPLOYEES. Missing, Nothing and DBNull
      ' values all leave ADDRESS_CERTIFICATIONDATA unchanged.
      If dfi.TryGetValue("ADDRESS_CERTIFICATIONDATA", dffv) Then
        If Not dffv Is Nothing Then
          val = dffv.Value
          If (Not val Is Nothing) AndAlso (val IsNot DBNull.Value) Then
            If TypeOf (val) Is String Then
              Me.ADDRESS_CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CType(val, String))
            Else
              Me.ADDRESS_CERTIFICATIONDATA = CType(val, Global.System.Nullable(Of Int32))
            End If
          End If
        End If
      End If

      val = Nothing
      dffv = Nothing
      ' If the value's Items holds two child items, the result is a two-element PHONES array with
      ' each element filled by PHONES_DATAITEM.SetValues. If Items has zero entries, the result is
      ' an empty array, not Nothing.
      If dfi.TryGetValue("PHONES", dffv) Then
        If Not dffv Is Nothing Then
          val = dffv.Value
          If (Not val Is Nothing) AndAlso (val IsNot DBNull.Value) Then
            ' Items is late-bound on an Object, so this relies on Option Strict being off. A field
            ' value without an Items member fails at run time here rather than at compile time.
            val = val.Items
            If Not val Is Nothing Then
              ' The loaded list replaces the whole array, not merging with it. If the value has no
              ' Items, the existing PHONES array is left untouched.
              Dim phonesList As New List(Of PHONES_DATAITEM)
              ' For Each casts every element to DataFormItem. An element of any other type throws
              ' InvalidCastException, and PHONES is left unchanged because it is assigned only
              ' after the loop finishes.
              For Each phoneDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In val
                Dim phoneItem As New PHONES_DATAITEM
                ' Each child starts as a new PHONES_DATAITEM, so its merge has nothing earlier to
                ' keep. Fields missing from phoneDfi stay Nothing on that entry.
                phoneItem.SetValues(phoneDfi)
                phonesList.Add(phoneItem)
              Next
              ' val is reused to hold the finished array. The CType below only restores the static
              ' array type needed for the field assignment.
              val = phonesList.ToArray()
              Me.PHONES = CType(val, PHONES_DATAITEM())
            End If
          End If
        End If
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESSTYPECODEID", guidValue) Then
        ' The e-mail type code and address are read as separate fields. A row may carry one
        ' without the other after a load.
        Me.EMAILADDRESS_EMAILADDRESSTYPECODEID = guidValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESS", stringValue) Then
        Me.EMAILADDRESS_EMAILADDRESS = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("CUSTOMIDENTIFIER", stringValue) Then
        Me.CUSTOMIDENTIFIER = stringValue
      End If

      val = Nothing
      dffv = Nothing
      ' SEQUENCE uses the same raw-value path as the other Int32 fields, so a DBNull SEQUENCE
      ' leaves any earlier value in place.
      If dfi.TryGetValue("SEQUENCE", dffv) Then
        If Not dffv Is Nothing Then
          val = dffv.Value
          If (Not val Is Nothing) AndAlso (val IsNot DBNull.Value) Then
            If TypeOf (val) Is String Then
              Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CType(val, String))
            Else
              Me.SEQUENCE = CType(val, Global.System.Nullable(Of Int32))
            End If
          End If
        End If
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("ADDRESS_CART", stringValue) Then
        Me.ADDRESS_CART = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("ADDRESS_DPC", stringValue) Then
        Me.ADDRESS_DPC = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("ADDRESS_LOT", stringValue) Then
        Me.ADDRESS_LOT = stringValue
      End If

      val = Nothing
      dffv = Nothing
      ' This follows the BIRTHDATE pattern, except that text goes to DataListStringValueToMonthDay
      ' and a typed value is cast to MonthDay. A failed parse or cast ends the load here.
      If dfi.TryGetValue("ADDRESS_STARTDATE", dffv) Then
        If Not dffv Is Nothing Then
          val = dffv.Value
          If (Not val Is Nothing) AndAlso (val IsNot DBNull.Value) Then
            If TypeOf (val) Is String Then
              Me.ADDRESS_STARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(val, String))
            Else
              Me.ADDRESS_STARTDATE = CType(val, MonthDay)
            End If
          End If
        End If
      End If

      val = Nothing
      dffv = Nothing
      If dfi.TryGetValue("ADDRESS_ENDDATE", dffv) Then
        If Not dffv Is Nothing Then
          val = dffv.Value
          If (Not val Is Nothing) AndAlso (val IsNot DBNull.Value) Then
            If TypeOf (val) Is String Then
              Me.ADDRESS_ENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(val, String))
            Else
              Me.ADDRESS_ENDDATE = CType(val, MonthDay)
            End If
          End If
        End If
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("PRIMARYADDRESSEE_NAMEFORMATTYPECODEID", guidValue) Then
        Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = guidValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID", guidValue) Then
        Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = guidValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("PRIMARYSALUTATION_NAMEFORMATTYPECODEID", guidValue) Then
        Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID = guidValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("PRIMARYSALUTATION_NAMEFORMATFUNCTIONID", guidValue) Then
        Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = guidValue
      End If

      booleanValue = Nothing
      ' ISDECEASED is set True or False only when the helper succeeds. It does not read or change
      ' DECEASEDDATE, which is loaded by the next block.
      If dfi.TryGetValueForPropertyAssignment("ISDECEASED", booleanValue) Then
        Me.ISDECEASED = booleanValue
      End If

      val = Nothing
      dffv = Nothing
      ' This is loaded independently of ISDECEASED. Neither block reads the other, so swapping the
      ' two blocks would not change the result.
      If dfi.TryGetValue("DECEASEDDATE", dffv) Then
        If Not dffv Is Nothing Then
          val = dffv.Value
          If (Not val Is Nothing) AndAlso (val IsNot DBNull.Value) Then
            If TypeOf (val) Is String Then
              Me.DECEASEDDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(val, String))
            Else
              Me.DECEASEDDATE = CType(val, FuzzyDate)
            End If
          End If
        End If
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID", guidValue) Then
        Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = guidValue
      End If

      booleanValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_ISPRIMARYRECORD", booleanValue) Then
        Me.EDUCATIONALHISTORY_ISPRIMARYRECORD = booleanValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID", guidValue) Then
        Me.EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID = guidValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID", guidValue) Then
        Me.EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID = guidValue
      End If

      byteValue = 0
      If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE", byteValue) Then
        ' A stored byte of 3 loads as Graduated, 2 as Incomplete and 1 as Currently_Attending.
        Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = CType(byteValue, EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)
      End If

      val = Nothing
      dffv = Nothing
      If dfi.TryGetValue("EDUCATIONALHISTORY_CLASSOF", dffv) Then
        If Not dffv Is Nothing Then
          val = dffv.Value
          If (Not val Is Nothing) AndAlso (val IsNot DBNull.Value) Then
            If TypeOf (val) Is String Then
              ' This follows the same Int32 handling as NUMEMPLOYEES, so a string year goes
              ' through DataListStringValueToInt and a boxed year is cast.
              Me.EDUCATIONALHISTORY_CLASSOF = DataListUtility.DataListStringValueToInt(CType(val, String))
            Else
              Me.EDUCATIONALHISTORY_CLASSOF = CType(val, Global.System.Nullable(Of Int32))
            End If
          End If
        End If
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID", guidValue) Then
        Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = guidValue
      End If

      ' GPA is a plain Decimal, not nullable, so an absent or null GPA leaves it at its current
      ' value, which is 0 on a new instance. A stored 0 cannot be told apart from "never set".
      val = Nothing
      dffv = Nothing
      If dfi.TryGetValue("EDUCATIONALHISTORY_GPA", dffv) Then
        If Not dffv Is Nothing Then
          val = dffv.Value
          If (Not val Is Nothing) AndAlso (val IsNot DBNull.Value) Then
            If TypeOf (val) Is String Then
              ' Text is converted by DataListStringValueToDec, and the result is stored straight
              ' into the non-nullable GPA.
              Me.EDUCATIONALHISTORY_GPA = DataListUtility.DataListStringValueToDec(CType(val, String))
            Else
              ' CType from Object to Decimal follows Visual Basic conversion rules, so a boxed
              ' Double of 3.5 becomes 3.5D. Text never reaches this branch, because strings take
              ' the branch above.
              Me.EDUCATIONALHISTORY_GPA = CType(val, Decimal)
            End If
          End If
        End If
      End If

      val = Nothing
      dffv = Nothing
      ' The start and end dates of the education record use the BIRTHDATE pattern on load: text is
      ' parsed by DataListStringValueToFuzzyDate and typed values are cast.
      If dfi.TryGetValue("EDUCATIONALHISTORY_STARTDATE", dffv) Then
        If Not dffv Is Nothing Then
          val = dffv.Value
          If (Not val Is Nothing) AndAlso (val IsNot DBNull.Value) Then
            If TypeOf (val) Is String Then
              Me.EDUCATIONALHISTORY_STARTDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(val, String))
            Else
              Me.EDUCATIONALHISTORY_STARTDATE = CType(val, FuzzyDate)
            End If
          End If
        End If
      End If

      val = Nothing
      dffv = Nothing
      If dfi.TryGetValue("EDUCATIONALHISTORY_ENDDATE", dffv) Then
        If Not dffv Is Nothing Then
          val = dffv.Value
          If (Not val Is Nothing) AndAlso (val IsNot DBNull.Value) Then
            If TypeOf (val) Is String Then
              Me.EDUCATIONALHISTORY_ENDDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(val, String))
            Else
              Me.EDUCATIONALHISTORY_ENDDATE = CType(val, FuzzyDate)
            End If
          End If
        End If
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_KNOWNNAME", stringValue) Then
        Me.EDUCATIONALHISTORY_KNOWNNAME = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_FRATERNITY", stringValue) Then
        Me.EDUCATIONALHISTORY_FRATERNITY = stringValue
      End If

      guidValue = Guid.Empty
      ' SPOUSEID is loaded on its own. The SPOUSE_ name fields below are merged as well, whether
      ' or not SPOUSEID was present.
      If dfi.TryGetValueForPropertyAssignment("SPOUSEID", guidValue) Then
        Me.SPOUSEID = guidValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_RELATIONSHIPTYPECODEID", guidValue) Then
        Me.SPOUSE_RELATIONSHIPTYPECODEID = guidValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALTYPECODEID", guidValue) Then
        Me.SPOUSE_RECIPROCALTYPECODEID = guidValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_KEYNAME", stringValue) Then
        Me.SPOUSE_KEYNAME = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_FIRSTNAME", stringValue) Then
        Me.SPOUSE_FIRSTNAME = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_MIDDLENAME", stringValue) Then
        Me.SPOUSE_MIDDLENAME = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_MAIDENNAME", stringValue) Then
        Me.SPOUSE_MAIDENNAME = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_NICKNAME", stringValue) Then
        Me.SPOUSE_NICKNAME = stringValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_TITLECODEID", guidValue) Then
        Me.SPOUSE_TITLECODEID = guidValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_SUFFIXCODEID", guidValue) Then
        Me.SPOUSE_SUFFIXCODEID = guidValue
      End If

      byteValue = 0
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_GENDERCODE", byteValue) Then
        ' The spouse's gender uses SPOUSE_GENDERCODEVALUES, so this cast is separate from
        ' GENDERCODE's even though the numbers 0, 1 and 2 mean the same members in both.
        Me.SPOUSE_GENDERCODE = CType(byteValue, SPOUSE_GENDERCODEVALUES)
      End If

      val = Nothing
      dffv = Nothing
      If dfi.TryGetValue("SPOUSE_BIRTHDATE", dffv) Then
        If Not dffv Is Nothing Then
          val = dffv.Value
          If (Not val Is Nothing) AndAlso (val IsNot DBNull.Value) Then
            If TypeOf (val) Is String Then
              Me.SPOUSE_BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(val, String))
            Else
              Me.SPOUSE_BIRTHDATE = CType(val, FuzzyDate)
            End If
          End If
        End If
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID", guidValue) Then
        Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = guidValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_EMAILADDRESS_EMAILADDRESS", stringValue) Then
        Me.SPOUSE_EMAILADDRESS_EMAILADDRESS = stringValue
      End If

      booleanValue = Nothing
      ' The three SPOUSE_COPY_ flags each take True or False on success and are otherwise left as
      ' they were. No flag depends on another.
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_COPY_ADDRESS", booleanValue) Then
        Me.SPOUSE_COPY_ADDRESS = booleanValue
      End If

      booleanValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_COPY_PHONENUMBER", booleanValue) Then
        Me.SPOUSE_COPY_PHONENUMBER = booleanValue
      End If

      booleanValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_COPY_EMAILADDRESS", booleanValue) Then
        Me.SPOUSE_COPY_EMAILADDRESS = booleanValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESSID", guidValue) Then
        ' PRIMARYBUSINESSID is loaded before the PRIMARYBUSINESS_ detail fields, but no block
        ' reads another, so this order has no effect on the result.
        Me.PRIMARYBUSINESSID = guidValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_RELATIONSHIPTYPECODEID", guidValue) Then
        Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = guidValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_RECIPROCALTYPECODEID", guidValue) Then
        Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID = guidValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_KEYNAME", stringValue) Then
        Me.PRIMARYBUSINESS_KEYNAME = stringValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PHONE_PHONETYPECODEID", guidValue) Then
        Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID = guidValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PHONE_NUMBER", stringValue) Then
        Me.PRIMARYBUSINESS_PHONE_NUMBER = stringValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID", guidValue) Then
        Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = guidValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS", stringValue) Then
        Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = stringValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID", guidValue) Then
        Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = guidValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_COUNTRYID", guidValue) Then
        Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID = guidValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK", stringValue) Then
        Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_CITY", stringValue) Then
        Me.PRIMARYBUSINESS_ADDRESS_CITY = stringValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_STATEID", guidValue) Then
        Me.PRIMARYBUSINESS_ADDRESS_STATEID = guidValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_POSTCODE", stringValue) Then
        Me.PRIMARYBUSINESS_ADDRESS_POSTCODE = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_CART", stringValue) Then
        Me.PRIMARYBUSINESS_ADDRESS_CART = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_DPC", stringValue) Then
        Me.PRIMARYBUSINESS_ADDRESS_DPC = stringValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_LOT", stringValue) Then
        Me.PRIMARYBUSINESS_ADDRESS_LOT = stringValue
      End If

      booleanValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_DONOTMAIL", booleanValue) Then
        Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL = booleanValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_INDUSTRYCODEID", guidValue) Then
        Me.PRIMARYBUSINESS_INDUSTRYCODEID = guidValue
      End If

      val = Nothing
      dffv = Nothing
      ' The primary business counts repeat the row's NUMEMPLOYEES handling under their own field
      ' names.
      If dfi.TryGetValue("PRIMARYBUSINESS_NUMEMPLOYEES", dffv) Then
        If Not dffv Is Nothing Then
          val = dffv.Value
          If (Not val Is Nothing) AndAlso (val IsNot DBNull.Value) Then
            If TypeOf (val) Is String Then
              Me.PRIMARYBUSINESS_NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(CType(val, String))
            Else
              Me.PRIMARYBUSINESS_NUMEMPLOYEES = CType(val, Global.System.Nullable(Of Int32))
            End If
          End If
        End If
      End If

      val = Nothing
      dffv = Nothing
      If dfi.TryGetValue("PRIMARYBUSINESS_NUMSUBSIDIARIES", dffv) Then
        If Not dffv Is Nothing Then
          val = dffv.Value
          If (Not val Is Nothing) AndAlso (val IsNot DBNull.Value) Then
            If TypeOf (val) Is String Then
              Me.PRIMARYBUSINESS_NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(CType(val, String))
            Else
              Me.PRIMARYBUSINESS_NUMSUBSIDIARIES = CType(val, Global.System.Nullable(Of Int32))
            End If
          End If
        End If
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_WEBADDRESS", stringValue) Then
        Me.PRIMARYBUSINESS_WEBADDRESS = stringValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PARENTCORPID", guidValue) Then
        Me.PRIMARYBUSINESS_PARENTCORPID = guidValue
      End If

      val = Nothing
      dffv = Nothing
      ' This uses the same replace-on-load rule as PHONES. Items with three entries gives a
      ' three-element array in the same order, and an Items of Nothing leaves the current
      ' CONSTITUENCY array in place.
      If dfi.TryGetValue("CONSTITUENCY", dffv) Then
        If Not dffv Is Nothing Then
          val = dffv.Value
          If (Not val Is Nothing) AndAlso (val IsNot DBNull.Value) Then
            val = val.Items
            If Not val Is Nothing Then
              Dim constituencyList As New List(Of CONSTITUENCY_DATAITEM)
              For Each constituencyDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In val
                Dim constituencyItem As New CONSTITUENCY_DATAITEM
                ' Each entry gets a fresh CONSTITUENCY_DATAITEM, so DATEFROM and DATETO stay
                ' Nothing on that entry unless its own item carries them.
                constituencyItem.SetValues(constituencyDfi)
                constituencyList.Add(constituencyItem)
              Next
              val = constituencyList.ToArray()
              Me.CONSTITUENCY = CType(val, CONSTITUENCY_DATAITEM())
            End If
          End If
        End If
      End If

      val = Nothing
      dffv = Nothing
      If dfi.TryGetValue("INTEREST", dffv) Then
        If Not dffv Is Nothing Then
          val = dffv.Value
          If (Not val Is Nothing) AndAlso (val IsNot DBNull.Value) Then
            val = val.Items
            If Not val Is Nothing Then
              Dim interestList As New List(Of INTEREST_DATAITEM)
              ' Every element must be a DataFormItem. A non-matching element throws before
              ' INTEREST is assigned, so the earlier INTEREST array survives that failure.
              For Each interestDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In val
                Dim interestItem As New INTEREST_DATAITEM
                interestItem.SetValues(interestDfi)
                interestList.Add(interestItem)
              Next
              val = interestList.ToArray()
              Me.INTEREST = CType(val, INTEREST_DATAITEM())
            End If
          End If
        End If
      End If

      val = Nothing
      dffv = Nothing
      If dfi.TryGetValue("EDUCATIONALMAJOR", dffv) Then
        If Not dffv Is Nothing Then
          val = dffv.Value
          If (Not val Is Nothing) AndAlso (val IsNot DBNull.Value) Then
            val = val.Items
            If Not val Is Nothing Then
              Dim majorList As New List(Of EDUCATIONALMAJOR_DATAITEM)
              ' Entries are filled by EDUCATIONALMAJOR_DATAITEM.SetValues, which reads ID,
              ' EDUCATIONALMAJORCODEID and COMMENT from each child item.
              For Each majorDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In val
                Dim majorItem As New EDUCATIONALMAJOR_DATAITEM
                majorItem.SetValues(majorDfi)
                majorList.Add(majorItem)
              Next
              val = majorList.ToArray()
              Me.EDUCATIONALMAJOR = CType(val, EDUCATIONALMAJOR_DATAITEM())
            End If
          End If
        End If
      End If

      val = Nothing
      dffv = Nothing
      If dfi.TryGetValue("EDUCATIONALMINOR", dffv) Then
        If Not dffv Is Nothing Then
          val = dffv.Value
          If (Not val Is Nothing) AndAlso (val IsNot DBNull.Value) Then
            val = val.Items
            If Not val Is Nothing Then
              Dim minorList As New List(Of EDUCATIONALMINOR_DATAITEM)
              ' Minor entries are filled by EDUCATIONALMINOR_DATAITEM.SetValues, which reads the
              ' same three child field names as the major entries.
              For Each minorDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In val
                Dim minorItem As New EDUCATIONALMINOR_DATAITEM
                minorItem.SetValues(minorDfi)
                minorList.Add(minorItem)
              Next
              val = minorList.ToArray()
              Me.EDUCATIONALMINOR = CType(val, EDUCATIONALMINOR_DATAITEM())
            End If
          End If
        End If
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("CONSTIT_SECURITY_ATTRIBUTEID", guidValue) Then
        Me.CONSTIT_SECURITY_ATTRIBUTEID = guidValue
      End If

      guidValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("GROUPTYPEID", guidValue) Then
        Me.GROUPTYPEID = guidValue
      End If

      If dfi.TryGetValueForPropertyAssignment("GROUPSTARTDATE", dtValue) Then
        Me.GROUPSTARTDATE = dtValue
      End If

      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("GROUPDESCRIPTION", stringValue) Then
        Me.GROUPDESCRIPTION = stringValue
      End If

      val = Nothing
      dffv = Nothing
      ' Each member becomes a fresh GROUPMEMBERS_DATAITEM holding only CONSTITUENTID and
      ' ISPRIMARY. Nothing here limits how many members may have ISPRIMARY set to True.
      If dfi.TryGetValue("GROUPMEMBERS", dffv) Then
        If Not dffv Is Nothing Then
          val = dffv.Value
          If (Not val Is Nothing) AndAlso (val IsNot DBNull.Value) Then
            val = val.Items
            If Not val Is Nothing Then
              Dim membersList As New List(Of GROUPMEMBERS_DATAITEM)
              For Each memberDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In val
                Dim memberItem As New GROUPMEMBERS_DATAITEM
                memberItem.SetValues(memberDfi)
                membersList.Add(memberItem)
              Next
              val = membersList.ToArray()
              Me.GROUPMEMBERS = CType(val, GROUPMEMBERS_DATAITEM())
            End If
          End If
        End If
      End If

    End Sub

    ''' <summary>
    ''' Field names here must match those read in SetValues one for one. A name typed differently
    ''' would save under a field that is never loaded back.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      ' A new item is made on each call and filled in declaration order. SetValues finds fields by
      ' name, so loading does not depend on this order.
      Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      ' One Object slot is reused for every field. Each assignment boxes the property, which turns
      ' an empty Nullable into Nothing and a set one into its underlying value.
      Dim val As Object = Nothing
      ' The enum properties are value types and box to non-Nothing, so they are written on every
      ' save. A never-set instance sends 0, which is Individual here and Unknown or None for the
      ' other enums.
      val = Me.ISORGANIZATION
      dfi.SetValueIfNotNull("ISORGANIZATION", val)
      val = Me.KEYNAME
      ' A Nothing string stays Nothing in val. An empty string is a real value and is passed on as
      ' such.
      dfi.SetValueIfNotNull("KEYNAME", val)
      val = Me.FIRSTNAME
      dfi.SetValueIfNotNull("FIRSTNAME", val)
      val = Me.MIDDLENAME
      dfi.SetValueIfNotNull("MIDDLENAME", val)
      val = Me.MAIDENNAME
      dfi.SetValueIfNotNull("MAIDENNAME", val)
      val = Me.NICKNAME
      dfi.SetValueIfNotNull("NICKNAME", val)
      val = Me.TITLECODEID
      ' A TITLECODEID with no value boxes to Nothing, and a TITLECODEID set to a Guid boxes to
      ' that Guid. The same holds for every nullable Guid member below.
      dfi.SetValueIfNotNull("TITLECODEID", val)
      val = Me.SUFFIXCODEID
      dfi.SetValueIfNotNull("SUFFIXCODEID", val)
      ' Fuzzy dates are sent in their storage-string form. SetValues accepts that string form as
      ' well as the typed value.
      val = Me.BIRTHDATE.ToStorageString()
      ' ToStorageString is called whether or not BIRTHDATE was ever set. Whether this field
      ' carries a value therefore depends on the string returned for the current date, not on the
      ' property being Nothing.
      dfi.SetValueIfNotNull("BIRTHDATE", val)
      val = Me.GENDERCODE
      dfi.SetValueIfNotNull("GENDERCODE", val)
      val = Me.WEBADDRESS
      dfi.SetValueIfNotNull("WEBADDRESS", val)
      val = Me.INDUSTRYCODEID
      dfi.SetValueIfNotNull("INDUSTRYCODEID", val)
      val = Me.PARENTCORPID
      dfi.SetValueIfNotNull("PARENTCORPID", val)
      val = Me.NUMEMPLOYEES
      ' An empty Nullable(Of Int32) boxes to Nothing, while 0 boxes to a real 0. Zero employees
      ' and an unknown count therefore stay distinct on save.
      dfi.SetValueIfNotNull("NUMEMPLOYEES", val)
      val = Me.NUMSUBSIDIARIES
      dfi.SetValueIfNotNull("NUMSUBSIDIARIES", val)
      val = Me.ADDRESS_ADDRESSTYPECODEID
      dfi.SetValueIfNotNull("ADDRESS_ADDRESSTYPECODEID", val)
      val = Me.ADDRESS_COUNTRYID
      dfi.SetValueIfNotNull("ADDRESS_COUNTRYID", val)
      val = Me.ADDRESS_ADDRESSBLOCK
      dfi.SetValueIfNotNull("ADDRESS_ADDRESSBLOCK", val)
      val = Me.ADDRESS_CITY
      dfi.SetValueIfNotNull("ADDRESS_CITY", val)
      val = Me.ADDRESS_STATEID
      dfi.SetValueIfNotNull("ADDRESS_STATEID", val)
      val = Me.ADDRESS_POSTCODE
      dfi.SetValueIfNotNull("ADDRESS_POSTCODE", val)
      val = Me.ADDRESS_DONOTMAIL
      ' False boxes to a Boolean and an empty Nullable boxes to Nothing, so "do not mail" set to
      ' False and never set go out differently.
      dfi.SetValueIfNotNull("ADDRESS_DONOTMAIL", val)
      val = Me.ADDRESS_COUNTYCODEID
      dfi.SetValueIfNotNull("ADDRESS_COUNTYCODEID", val)
      val = Me.ADDRESS_OMITFROMVALIDATION
      dfi.SetValueIfNotNull("ADDRESS_OMITFROMVALIDATION", val)
      val = Me.ADDRESS_CONGRESSIONALDISTRICTCODEID
      dfi.SetValueIfNotNull("ADDRESS_CONGRESSIONALDISTRICTCODEID", val)
      val = Me.ADDRESS_STATEHOUSEDISTRICTCODEID
      dfi.SetValueIfNotNull("ADDRESS_STATEHOUSEDISTRICTCODEID", val)
      val = Me.ADDRESS_STATESENATEDISTRICTCODEID
      dfi.SetValueIfNotNull("ADDRESS_STATESENATEDISTRICTCODEID", val)
      val = Me.ADDRESS_LOCALPRECINCTCODEID
      dfi.SetValueIfNotNull("ADDRESS_LOCALPRECINCTCODEID", val)
      val = Me.ADDRESS_INFOSOURCECODEID
      dfi.SetValueIfNotNull("ADDRESS_INFOSOURCECODEID", val)
      val = Me.ADDRESS_REGIONCODEID
      dfi.SetValueIfNotNull("ADDRESS_REGIONCODEID", val)
      val = Me.ADDRESS_LASTVALIDATIONATTEMPTDATE
      ' A set nullable DateTime boxes to its DateTime value, so this member is sent as a date and
      ' not as a storage string.
      dfi.SetValueIfNotNull("ADDRESS_LASTVALIDATIONATTEMPTDATE", val)
      val = Me.ADDRESS_VALIDATIONMESSAGE
      dfi.SetValueIfNotNull("ADDRESS_VALIDATIONMESSAGE", val)
      val = Me.ADDRESS_CERTIFICATIONDATA
      dfi.SetValueIfNotNull("ADDRESS_CERTIFICATIONDATA", val)
      ' When PHONES is Nothing, val stays Nothing and goes to SetValueIfNotNull as is. An empty
      ' array becomes an empty array of child items.
      val = Me.PHONES
      ' Me.PHONES is typed as an array, so the DBNull test cannot match it. Only the Nothing test
      ' decides whether the child list is built.
      If (Not val Is Nothing) AndAlso (val IsNot DBNull.Value) Then
        Dim phonesList As New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        For Each phoneItem As PHONES_DATAITEM In val
          ' Each child builds its own item through its own field list, so adding a field to
          ' PHONES_DATAITEM needs changes in both of its methods.
          Dim phoneDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = phoneItem.BuildDataFormItemForSave()
          phonesList.Add(phoneDfi)
        Next
        ' The field value is a DataFormItem array with one element per phone, in PHONES order. Two
        ' phones, for example, give a two-element array.
        val = phonesList.ToArray()
      End If
      dfi.SetValueIfNotNull("PHONES", val)
      val = Me.EMAILADDRESS_EMAILADDRESSTYPECODEID
      dfi.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESSTYPECODEID", val)
      val = Me.EMAILADDRESS_EMAILADDRESS
      dfi.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESS", val)
      val = Me.CUSTOMIDENTIFIER
      dfi.SetValueIfNotNull("CUSTOMIDENTIFIER", val)
      val = Me.SEQUENCE
      ' SEQUENCE boxes like the other Int32 members: Nothing when unset, its number when set.
      dfi.SetValueIfNotNull("SEQUENCE", val)
      val = Me.ADDRESS_CART
      dfi.SetValueIfNotNull("ADDRESS_CART", val)
      val = Me.ADDRESS_DPC
      dfi.SetValueIfNotNull("ADDRESS_DPC", val)
      val = Me.ADDRESS_LOT
      dfi.SetValueIfNotNull("ADDRESS_LOT", val)
      ' MonthDay values are sent as storage strings, matching the string branch in SetValues.
      val = Me.ADDRESS_STARTDATE.ToStorageString()
      dfi.SetValueIfNotNull("ADDRESS_STARTDATE", val)
      val = Me.ADDRESS_ENDDATE.ToStorageString()
      dfi.SetValueIfNotNull("ADDRESS_ENDDATE", val)
      val = Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID
      dfi.SetValueIfNotNull("PRIMARYADDRESSEE_NAMEFORMATTYPECODEID", val)
      val = Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID
      dfi.SetValueIfNotNull("PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID", val)
      val = Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID
      dfi.SetValueIfNotNull("PRIMARYSALUTATION_NAMEFORMATTYPECODEID", val)
      val = Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID
      dfi.SetValueIfNotNull("PRIMARYSALUTATION_NAMEFORMATFUNCTIONID", val)
      val = Me.ISDECEASED
      dfi.SetValueIfNotNull("ISDECEASED", val)
      val = Me.DECEASEDDATE.ToStorageString()
      ' DECEASEDDATE is sent whatever ISDECEASED holds. The two fields are as independent on save
      ' as they are on load.
      dfi.SetValueIfNotNull("DECEASEDDATE", val)
      val = Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID
      dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID", val)
      val = Me.EDUCATIONALHISTORY_ISPRIMARYRECORD
      dfi.SetValueIfNotNull("EDUCATIONALHISTORY_ISPRIMARYRECORD", val)
      val = Me.EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID
      dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALHISTORYTYPECODEID", val)
      val = Me.EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID
      dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALHISTORYSTATUSCODEID", val)
      val = Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE
      ' The boxed enum is sent. Graduated goes out as the member numbered 3, and a never-set value
      ' as the member numbered 0.
      dfi.SetValueIfNotNull("EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE", val)
      val = Me.EDUCATIONALHISTORY_CLASSOF
      dfi.SetValueIfNotNull("EDUCATIONALHISTORY_CLASSOF", val)
      val = Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID
      dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID", val)
      ' A Decimal boxes to a non-Nothing object, so GPA is written on every save, as 0 when never
      ' set.
      val = Me.EDUCATIONALHISTORY_GPA
      dfi.SetValueIfNotNull("EDUCATIONALHISTORY_GPA", val)
      val = Me.EDUCATIONALHISTORY_STARTDATE.ToStorageString()
      dfi.SetValueIfNotNull("EDUCATIONALHISTORY_STARTDATE", val)
      val = Me.EDUCATIONALHISTORY_ENDDATE.ToStorageString()
      dfi.SetValueIfNotNull("EDUCATIONALHISTORY_ENDDATE", val)
      val = Me.EDUCATIONALHISTORY_KNOWNNAME
      dfi.SetValueIfNotNull("EDUCATIONALHISTORY_KNOWNNAME", val)
      val = Me.EDUCATIONALHISTORY_FRATERNITY
      dfi.SetValueIfNotNull("EDUCATIONALHISTORY_FRATERNITY", val)
      val = Me.SPOUSEID
      dfi.SetValueIfNotNull("SPOUSEID", val)
      val = Me.SPOUSE_RELATIONSHIPTYPECODEID
      dfi.SetValueIfNotNull("SPOUSE_RELATIONSHIPTYPECODEID", val)
      val = Me.SPOUSE_RECIPROCALTYPECODEID
      dfi.SetValueIfNotNull("SPOUSE_RECIPROCALTYPECODEID", val)
      val = Me.SPOUSE_KEYNAME
      dfi.SetValueIfNotNull("SPOUSE_KEYNAME", val)
      val = Me.SPOUSE_FIRSTNAME
      dfi.SetValueIfNotNull("SPOUSE_FIRSTNAME", val)
      val = Me.SPOUSE_MIDDLENAME
      dfi.SetValueIfNotNull("SPOUSE_MIDDLENAME", val)
      val = Me.SPOUSE_MAIDENNAME
      dfi.SetValueIfNotNull("SPOUSE_MAIDENNAME", val)
      val = Me.SPOUSE_NICKNAME
      dfi.SetValueIfNotNull("SPOUSE_NICKNAME", val)
      val = Me.SPOUSE_TITLECODEID
      dfi.SetValueIfNotNull("SPOUSE_TITLECODEID", val)
      val = Me.SPOUSE_SUFFIXCODEID
      dfi.SetValueIfNotNull("SPOUSE_SUFFIXCODEID", val)
      val = Me.SPOUSE_GENDERCODE
      ' The spouse's gender is written under its own field name and enum type, separate from
      ' GENDERCODE.
      dfi.SetValueIfNotNull("SPOUSE_GENDERCODE", val)
      val = Me.SPOUSE_BIRTHDATE.ToStorageString()
      dfi.SetValueIfNotNull("SPOUSE_BIRTHDATE", val)
      val = Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID
      dfi.SetValueIfNotNull("SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID", val)
      val = Me.SPOUSE_EMAILADDRESS_EMAILADDRESS
      dfi.SetValueIfNotNull("SPOUSE_EMAILADDRESS_EMAILADDRESS", val)
      val = Me.SPOUSE_COPY_ADDRESS
      ' Each SPOUSE_COPY_ flag is written on its own. An unset flag boxes to Nothing, while False
      ' is sent as False.
      dfi.SetValueIfNotNull("SPOUSE_COPY_ADDRESS", val)
      val = Me.SPOUSE_COPY_PHONENUMBER
      dfi.SetValueIfNotNull("SPOUSE_COPY_PHONENUMBER", val)
      val = Me.SPOUSE_COPY_EMAILADDRESS
      dfi.SetValueIfNotNull("SPOUSE_COPY_EMAILADDRESS", val)
      val = Me.PRIMARYBUSINESSID
      dfi.SetValueIfNotNull("PRIMARYBUSINESSID", val)
      val = Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID
      dfi.SetValueIfNotNull("PRIMARYBUSINESS_RELATIONSHIPTYPECODEID", val)
      val = Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID
      dfi.SetValueIfNotNull("PRIMARYBUSINESS_RECIPROCALTYPECODEID", val)
      val = Me.PRIMARYBUSINESS_KEYNAME
      dfi.SetValueIfNotNull("PRIMARYBUSINESS_KEYNAME", val)
      val = Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID
      dfi.SetValueIfNotNull("PRIMARYBUSINESS_PHONE_PHONETYPECODEID", val)
      val = Me.PRIMARYBUSINESS_PHONE_NUMBER
      dfi.SetValueIfNotNull("PRIMARYBUSINESS_PHONE_NUMBER", val)
      val = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID
      dfi.SetValueIfNotNull("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID", val)
      val = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS
      dfi.SetValueIfNotNull("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS", val)
      val = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID
      dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID", val)
      val = Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID
      dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_COUNTRYID", val)
      val = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK
      dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK", val)
      val = Me.PRIMARYBUSINESS_ADDRESS_CITY
      dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_CITY", val)
      val = Me.PRIMARYBUSINESS_ADDRESS_STATEID
      dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_STATEID", val)
      val = Me.PRIMARYBUSINESS_ADDRESS_POSTCODE
      dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_POSTCODE", val)
      val = Me.PRIMARYBUSINESS_ADDRESS_CART
      dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_CART", val)
      val = Me.PRIMARYBUSINESS_ADDRESS_DPC
      dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_DPC", val)
      val = Me.PRIMARYBUSINESS_ADDRESS_LOT
      dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_LOT", val)
      val = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL
      dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_DONOTMAIL", val)
      val = Me.PRIMARYBUSINESS_INDUSTRYCODEID
      dfi.SetValueIfNotNull("PRIMARYBUSINESS_INDUSTRYCODEID", val)
      val = Me.PRIMARYBUSINESS_NUMEMPLOYEES
      dfi.SetValueIfNotNull("PRIMARYBUSINESS_NUMEMPLOYEES", val)
      val = Me.PRIMARYBUSINESS_NUMSUBSIDIARIES
      dfi.SetValueIfNotNull("PRIMARYBUSINESS_NUMSUBSIDIARIES", val)
      val = Me.PRIMARYBUSINESS_WEBADDRESS
      dfi.SetValueIfNotNull("PRIMARYBUSINESS_WEBADDRESS", val)
      val = Me.PRIMARYBUSINESS_PARENTCORPID
      dfi.SetValueIfNotNull("PRIMARYBUSINESS_PARENTCORPID", val)
      ' This uses the same conversion as PHONES. Each child writes ID, CONSTITUENCYCODEID,
      ' DATEFROM and DATETO through its own builder, and the array keeps CONSTITUENCY's order.
      val = Me.CONSTITUENCY
      If (Not val Is Nothing) AndAlso (val IsNot DBNull.Value) Then
        Dim constituencyList As New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        For Each constituencyItem As CONSTITUENCY_DATAITEM In val
          Dim constituencyDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = constituencyItem.BuildDataFormItemForSave()
          constituencyList.Add(constituencyDfi)
        Next
        val = constituencyList.ToArray()
      End If
      dfi.SetValueIfNotNull("CONSTITUENCY", val)
      ' INTEREST entries are converted one by one. A Nothing INTEREST array leaves val as Nothing,
      ' and an empty one yields an empty item array.
      val = Me.INTEREST
      If (Not val Is Nothing) AndAlso (val IsNot DBNull.Value) Then
        Dim interestList As New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        For Each interestItem As INTEREST_DATAITEM In val
          Dim interestDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = interestItem.BuildDataFormItemForSave()
          interestList.Add(interestDfi)
        Next
        val = interestList.ToArray()
      End If
      dfi.SetValueIfNotNull("INTEREST", val)
      ' Majors are converted through EDUCATIONALMAJOR_DATAITEM.BuildDataFormItemForSave, one child
      ' item per array element.
      val = Me.EDUCATIONALMAJOR
      If (Not val Is Nothing) AndAlso (val IsNot DBNull.Value) Then
        Dim majorList As New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        For Each majorItem As EDUCATIONALMAJOR_DATAITEM In val
          Dim majorDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = majorItem.BuildDataFormItemForSave()
          majorList.Add(majorDfi)
        Next
        val = majorList.ToArray()
      End If
      dfi.SetValueIfNotNull("EDUCATIONALMAJOR", val)
      ' Minors are converted through EDUCATIONALMINOR_DATAITEM's own builder and written under the
      ' EDUCATIONALMINOR field.
      val = Me.EDUCATIONALMINOR
      If (Not val Is Nothing) AndAlso (val IsNot DBNull.Value) Then
        Dim minorList As New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        For Each minorItem As EDUCATIONALMINOR_DATAITEM In val
          Dim minorDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = minorItem.BuildDataFormItemForSave()
          minorList.Add(minorDfi)
        Next
        val = minorList.ToArray()
      End If
      dfi.SetValueIfNotNull("EDUCATIONALMINOR", val)
      val = Me.CONSTIT_SECURITY_ATTRIBUTEID
      dfi.SetValueIfNotNull("CONSTIT_SECURITY_ATTRIBUTEID", val)
      val = Me.GROUPTYPEID
      dfi.SetValueIfNotNull("GROUPTYPEID", val)
      val = Me.GROUPSTARTDATE
      ' GROUPSTARTDATE is a nullable DateTime, so it is sent as a boxed date when set and as
      ' Nothing when not.
      dfi.SetValueIfNotNull("GROUPSTARTDATE", val)
      val = Me.GROUPDESCRIPTION
      dfi.SetValueIfNotNull("GROUPDESCRIPTION", val)
      ' Each group member writes only CONSTITUENTID and ISPRIMARY. The array order follows
      ' GROUPMEMBERS.
      val = Me.GROUPMEMBERS
      If (Not val Is Nothing) AndAlso (val IsNot DBNull.Value) Then
        Dim membersList As New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        For Each memberItem As GROUPMEMBERS_DATAITEM In val
          Dim memberDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = memberItem.BuildDataFormItemForSave()
          membersList.Add(memberDfi)
        Next
        val = membersList.ToArray()
      End If
      dfi.SetValueIfNotNull("GROUPMEMBERS", val)
      ' The caller receives the finished item. dfi is local, so this instance keeps no reference
      ' to it, and later property changes need a new call.
      Return dfi
    End Function

    ''' <summary>
    ''' Loading through the base class goes through SetValues, so it follows the same merge rule:
    ''' missing fields keep their current values.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      ' Unlike the DataFormItem constructor, this method has no Nothing check of its own before
      ' handing the item to SetValues.
      SetValues(dataFormItem)
    End Sub
#End Region


    ''' <summary>
    ''' One PHONES entry. Its SetValues is also a merge, so fields missing from the item keep their
    ''' prior values.
    ''' </summary>
    Public NotInheritable Class PHONES_DATAITEM
      Public Property ID As Global.System.Nullable(Of Guid)

      Public Property PHONETYPECODEID As Global.System.Nullable(Of Guid)

      Public Property NUMBER As String

      ''' <summary>
      ''' This is a nullable Boolean. Nothing in this class or its parent checks how many phones in
      ''' PHONES are marked primary.
      ''' </summary>
      Public Property ISPRIMARY As Global.System.Nullable(Of Boolean)

      ''' <summary>
      ''' This is a separate member from the row's SEQUENCE. It is loaded from and saved to the
      ''' child item's own SEQUENCE field.
      ''' </summary>
      Public Property SEQUENCE As Global.System.Nullable(Of Int32)

#Region " SetValues/BuildDataFormItem "
      ''' <summary>
      ''' The parent's SetValues calls this on a freshly made item, so on that path the merge starts
      ''' from all-Nothing properties and fills only the fields present.
      ''' </summary>
      Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        ' val, dffv and stringValue are declared for the whole method. Only the SEQUENCE block
        ' reads through val and dffv.
        Dim val As Object = Nothing
        Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
        Dim stringValue As String = Nothing

        Dim guidValue As Guid
        guidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
          Me.ID = guidValue
        End If

        guidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("PHONETYPECODEID", guidValue) Then
          Me.PHONETYPECODEID = guidValue
        End If

        stringValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("NUMBER", stringValue) Then
          Me.NUMBER = stringValue
        End If

        Dim booleanValue As Boolean
        booleanValue = Nothing
        ' booleanValue is a plain Boolean, so on success ISPRIMARY holds True or False and never
        ' Nothing.
        If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", booleanValue) Then
          Me.ISPRIMARY = booleanValue
        End If

        val = Nothing
        dffv = Nothing
        ' SEQUENCE takes the same string-or-typed integer handling as the parent's Int32 fields.
        ' Nothing or DBNull leaves it unchanged.
        If dfi.TryGetValue("SEQUENCE", dffv) Then
          If Not dffv Is Nothing Then
            val = dffv.Value
            If (Not val Is Nothing) AndAlso (val IsNot DBNull.Value) Then
              If TypeOf (val) Is String Then
                Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CType(val, String))
              Else
                Me.SEQUENCE = CType(val, Global.System.Nullable(Of Int32))
              End If
            End If
          End If
        End If

      End Sub

      ''' <summary>
      ''' Writes the same field names SetValues reads, so a round trip keeps every property that is
      ''' not Nothing.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        ' Fields are written in declaration order. Unset nullables box to Nothing and reach
        ' SetValueIfNotNull as Nothing.
        Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim val As Object = Nothing
        val = Me.ID
        dfi.SetValueIfNotNull("ID", val)
        val = Me.PHONETYPECODEID
        dfi.SetValueIfNotNull("PHONETYPECODEID", val)
        val = Me.NUMBER
        dfi.SetValueIfNotNull("NUMBER", val)
        val = Me.ISPRIMARY
        dfi.SetValueIfNotNull("ISPRIMARY", val)
        val = Me.SEQUENCE
        dfi.SetValueIfNotNull("SEQUENCE", val)
        Return dfi
      End Function
#End Region
    End Class

    ''' <summary>
    ''' One CONSTITUENCY entry. Dates are plain DateTime values, unlike the fuzzy dates on the main
    ''' row.
    ''' </summary>
    Public NotInheritable Class CONSTITUENCY_DATAITEM
      Public Property ID As Global.System.Nullable(Of Guid)

      Public Property CONSTITUENCYCODEID As Global.System.Nullable(Of Guid)

      Public Property DATEFROM As Global.System.Nullable(Of Global.System.DateTime)

      Public Property DATETO As Global.System.Nullable(Of Global.System.DateTime)

#Region " SetValues/BuildDataFormItem "
      ''' <summary>
      ''' Reads ID, CONSTITUENCYCODEID, DATEFROM and DATETO by name. Each is assigned only when its
      ''' Try call succeeds.
      ''' </summary>
      Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        Dim val As Object = Nothing
        Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing

        Dim guidValue As Guid
        guidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
          Me.ID = guidValue
        End If

        guidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("CONSTITUENCYCODEID", guidValue) Then
          Me.CONSTITUENCYCODEID = guidValue
        End If

        ' dtValue serves both DATEFROM and DATETO. On success each property gets the Nullable as
        ' it stands, with or without a value.
        Dim dtValue As Global.System.Nullable(Of Global.System.DateTime)
        If dfi.TryGetValueForPropertyAssignment("DATEFROM", dtValue) Then
          Me.DATEFROM = dtValue
        End If

        If dfi.TryGetValueForPropertyAssignment("DATETO", dtValue) Then
          Me.DATETO = dtValue
        End If

      End Sub

      ''' <summary>
      ''' DATEFROM and DATETO are boxed as DateTime values when set. Nothing here checks that
      ''' DATEFROM comes before DATETO.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim val As Object = Nothing
        val = Me.ID
        dfi.SetValueIfNotNull("ID", val)
        val = Me.CONSTITUENCYCODEID
        dfi.SetValueIfNotNull("CONSTITUENCYCODEID", val)
        val = Me.DATEFROM
        dfi.SetValueIfNotNull("DATEFROM", val)
        val = Me.DATETO
        dfi.SetValueIfNotNull("DATETO", val)
        Return dfi
      End Function
#End Region
    End Class

    ''' <summary>
    ''' One INTEREST entry, read and written with the same three field names.
    ''' </summary>
    Public NotInheritable Class INTEREST_DATAITEM
      Public Property ID As Global.System.Nullable(Of Guid)

      Public Property CONSTITUENTINTERESTCODEID As Global.System.Nullable(Of Guid)

      Public Property NOTE As String

#Region " SetValues/BuildDataFormItem "
      ''' <summary>
      ''' Merges the three fields by name. On the parent's load path the item is new, so any absent
      ''' field stays Nothing.
      ''' </summary>
      Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        Dim val As Object = Nothing
        Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
        Dim stringValue As String = Nothing

        Dim guidValue As Guid
        guidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
          Me.ID = guidValue
        End If

        guidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("CONSTITUENTINTERESTCODEID", guidValue) Then
          Me.CONSTITUENTINTERESTCODEID = guidValue
        End If

        stringValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("NOTE", stringValue) Then
          Me.NOTE = stringValue
        End If

      End Sub

      ''' <summary>
      ''' Writes ID, CONSTITUENTINTERESTCODEID and NOTE in that order. An unset ID boxes to Nothing,
      ''' like the code ID.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim val As Object = Nothing
        val = Me.ID
        dfi.SetValueIfNotNull("ID", val)
        val = Me.CONSTITUENTINTERESTCODEID
        dfi.SetValueIfNotNull("CONSTITUENTINTERESTCODEID", val)
        val = Me.NOTE
        dfi.SetValueIfNotNull("NOTE", val)
        Return dfi
      End Function
#End Region
    End Class

    ''' <summary>
    ''' One EDUCATIONALMAJOR entry, read and written with the same three field names.
    ''' </summary>
    Public NotInheritable Class EDUCATIONALMAJOR_DATAITEM
      Public Property ID As Global.System.Nullable(Of Guid)

      Public Property EDUCATIONALMAJORCODEID As Global.System.Nullable(Of Guid)

      Public Property COMMENT As String

#Region " SetValues/BuildDataFormItem "
      ''' <summary>
      ''' Merges ID, EDUCATIONALMAJORCODEID and COMMENT by name. A field that is absent leaves its
      ''' property as it was.
      ''' </summary>
      Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        Dim val As Object = Nothing
        Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
        Dim stringValue As String = Nothing

        Dim guidValue As Guid
        guidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
          Me.ID = guidValue
        End If

        guidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALMAJORCODEID", guidValue) Then
          Me.EDUCATIONALMAJORCODEID = guidValue
        End If

        stringValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("COMMENT", stringValue) Then
          Me.COMMENT = stringValue
        End If

      End Sub

      ''' <summary>
      ''' Each major produces one child item with up to three fields. An unset member boxes to
      ''' Nothing.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim val As Object = Nothing
        val = Me.ID
        dfi.SetValueIfNotNull("ID", val)
        val = Me.EDUCATIONALMAJORCODEID
        dfi.SetValueIfNotNull("EDUCATIONALMAJORCODEID", val)
        val = Me.COMMENT
        dfi.SetValueIfNotNull("COMMENT", val)
        Return dfi
      End Function
#End Region
    End Class

    ''' <summary>
    ''' One EDUCATIONALMINOR entry. It reads and writes the same field names as
    ''' EDUCATIONALMAJOR_DATAITEM.
    ''' </summary>
    Public NotInheritable Class EDUCATIONALMINOR_DATAITEM
      Public Property ID As Global.System.Nullable(Of Guid)

      Public Property EDUCATIONALMAJORCODEID As Global.System.Nullable(Of Guid)

      Public Property COMMENT As String

#Region " SetValues/BuildDataFormItem "
      ''' <summary>
      ''' Reads the same three field names as the major item, so a child item saved by either class
      ''' can be read by the other.
      ''' </summary>
      Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        Dim val As Object = Nothing
        Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
        Dim stringValue As String = Nothing

        Dim guidValue As Guid
        guidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
          Me.ID = guidValue
        End If

        guidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALMAJORCODEID", guidValue) Then
          Me.EDUCATIONALMAJORCODEID = guidValue
        End If

        stringValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("COMMENT", stringValue) Then
          Me.COMMENT = stringValue
        End If

      End Sub

      ''' <summary>
      ''' Writes ID, EDUCATIONALMAJORCODEID and COMMENT for the minor entry under the same names
      ''' that its SetValues reads.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim val As Object = Nothing
        val = Me.ID
        dfi.SetValueIfNotNull("ID", val)
        val = Me.EDUCATIONALMAJORCODEID
        dfi.SetValueIfNotNull("EDUCATIONALMAJORCODEID", val)
        val = Me.COMMENT
        dfi.SetValueIfNotNull("COMMENT", val)
        Return dfi
      End Function
#End Region
    End Class

    ''' <summary>
    ''' One GROUPMEMBERS entry. It has no ID field of its own, only the member's CONSTITUENTID and
    ''' ISPRIMARY.
    ''' </summary>
    Public NotInheritable Class GROUPMEMBERS_DATAITEM
      Public Property CONSTITUENTID As Global.System.Nullable(Of Guid)

      Public Property ISPRIMARY As Global.System.Nullable(Of Boolean)

#Region " SetValues/BuildDataFormItem "
      ''' <summary>
      ''' Reads CONSTITUENTID and ISPRIMARY by name. Each property changes only when its Try call
      ''' succeeds.
      ''' </summary>
      Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        Dim val As Object = Nothing
        Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing

        Dim guidValue As Guid
        guidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", guidValue) Then
          Me.CONSTITUENTID = guidValue
        End If

        Dim boolValue As Boolean
        ' Assigning Nothing to a Boolean sets it to False.
        boolValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", boolValue) Then
          Me.ISPRIMARY = boolValue
        End If

      End Sub

      ''' <summary>
      ''' Writes the member's two fields. An unset CONSTITUENTID or ISPRIMARY boxes to Nothing
      ''' rather than to Guid.Empty or False.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim val As Object = Nothing
        val = Me.CONSTITUENTID
        dfi.SetValueIfNotNull("CONSTITUENTID", val)
        val = Me.ISPRIMARY
        dfi.SetValueIfNotNull("ISPRIMARY", val)
        Return dfi
      End Function
#End Region
    End Class

#Region " Enumerations "
    ''' <summary>
    ''' SetValues reads each of these enums as a Byte and casts it, so member numbers must stay in
    ''' 0–255. Renumbering a member changes the meaning of every value already loaded or saved.
    ''' </summary>
    Enum EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES
      ''' <summary>
      ''' A stored byte of 2 loads as Incomplete, and 0 as None.
      ''' </summary>
      None = 0
      Currently_Attending = 1
      Incomplete = 2
      Graduated = 3
    End Enum
    ''' <summary>
    ''' Within this class, only the row's GENDERCODE property uses this enum.
    ''' </summary>
    Enum GENDERCODEVALUES
      Unknown = 0
      Male = 1
      Female = 2
    End Enum
    ''' <summary>
    ''' Default 0 is Individual, so a new instance that never sets ISORGANIZATION is saved as an
    ''' individual.
    ''' </summary>
    Enum ISORGANIZATIONVALUES
      Individual = 0
      Organization = 1
      Household = 2
      ''' <summary>
      ''' A byte of 3 in the ISORGANIZATION field loads as this member.
      ''' </summary>
      Constituent_Group = 3
    End Enum
    ''' <summary>
    ''' Within this class, only SPOUSE_GENDERCODE uses this enum. Its numbers match GENDERCODEVALUES
    ''' member for member.
    ''' </summary>
    Enum SPOUSE_GENDERCODEVALUES
      Unknown = 0
      Male = 1
      Female = 2
    End Enum
#End Region

  End Class

End Namespace
