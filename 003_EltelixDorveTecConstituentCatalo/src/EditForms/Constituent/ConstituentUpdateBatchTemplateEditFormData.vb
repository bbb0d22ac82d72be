' Holds the field values of a constituent update batch row form and converts them to and from the
' DataFormItem key/value bag that the web API layer exchanges. Loading runs through SetValues,
' which reads each key, turns strings or boxed values into typed members, and builds one nested
' row object per element of each collection. Saving runs through ToDataFormItem and
' BuildDataFormItemForSave, which write every member back under the same key SetValues reads. Each
' nested row class has its own SetValues and BuildDataFormItemForSave pair, and the parent calls
' them once per element in both directions. A member is only overwritten when its key is found
' with usable data, so loading onto an existing instance keeps members the item lacks.
#Region " Imports "
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
#End Region

Namespace EditForms.Constituent

  ''' <summary>
  ''' Marked as generated code. Any member added or renamed here must also be handled in both
  ''' SetValues and BuildDataFormItemForSave under the same key string, or it will load but not
  ''' save, or save but not load.
  ''' </summary>
  <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class ConstituentUpdateBatchTemplateEditFormData

    Inherits WebAPI.EditFormData

#Region " Constructors "

    ''' <summary>
    ''' Builds an empty form for a row that has no record yet. Nothing goes to the base as the
    ''' record ID, and every member keeps its type default until a caller sets it.
    ''' </summary>
    Public Sub New()
      MyBase.New(Nothing)
    End Sub

    ''' <summary>
    ''' Builds the form from a load round trip. request must not be Nothing, because RecordID is
    ''' read before any check. reply, or its DataFormItem, may be missing; in that case the instance
    ''' carries only the record ID and default members.
    ''' </summary>
    Friend Sub New(reply As DataFormLoadReply, request As DataFormLoadRequest)
      MyBase.New(request.RecordID)

      ' The reply guard runs after the base constructor, so a failed or empty load still yields a
      ' usable object tied to the requested record.
      If reply IsNot Nothing AndAlso
         reply.DataFormItem IsNot Nothing Then

        SetValues(reply.DataFormItem)
      End If
    End Sub

    ''' <summary>
    ''' No MyBase call with a record ID is written here, so Visual Basic calls the base type's
    ''' parameterless constructor and no record ID is passed. A Nothing item is ignored and leaves
    ''' all members at their defaults.
    ''' </summary>
    Public Sub New(dfi As DataFormItem)
      If dfi IsNot Nothing Then
        SetValues(dfi)
      End If
    End Sub

    ''' <summary>
    ''' Takes the form values as XML text instead of a parsed item. The text is handed straight to
    ''' SetValuesFromDataFormItem, so no record ID is passed here either.
    ''' </summary>
    Public Sub New(dataFormItemXml As String)
      SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

#End Region

#Region " Data Members "

    ''' <summary>
    ''' Nullable so that an absent key stays Nothing and can be told apart from an explicit False.
    ''' The same holds for the other Boolean?, Guid?, Integer? and DateTime? members.
    ''' </summary>
    Public Property VALIDATEONLY As Boolean?
    ''' <summary>
    ''' Not nullable. An instance that never loads this key holds 0, which is Individual, and that
    ''' value is still written on save. The other enum members and the Decimal match factors behave
    ''' the same way.
    ''' </summary>
    Public Property CONSTITUENTTYPECODE As CONSTITUENTTYPECODEVALUES
    ''' <summary>
    ''' Loaded either from a string through DataListUtility.DataListStringValueToFuzzyDate or from
    ''' an already typed value, and saved as the text returned by ToStorageString.
    ''' </summary>
    Public Property BIRTHDATE As FuzzyDate
    Public Property FIRSTNAME As String
    Public Property GENDERCODE As GENDERCODEVALUES
    Public Property GIVESANONYMOUSLY As Boolean?
    Public Property KEYNAME As String
    Public Property LOOKUPID As String
    Public Property MAIDENNAME As String
    Public Property MIDDLENAME As String
    Public Property NICKNAME As String
    ''' <summary>
    ''' Code and record references are kept as Guid? so a missing selection saves as Nothing rather
    ''' than as an empty Guid.
    ''' </summary>
    Public Property SUFFIXCODEID As Guid?
    Public Property TITLECODEID As Guid?
    Public Property WEBADDRESS As String
    ''' <summary>
    ''' The collections are public array fields, not properties. Nothing means the key was never
    ''' loaded or was absent, while an empty array means the key held a collection with no rows;
    ''' save passes either one through as it stands.
    ''' </summary>
    Public ALTERNATELOOKUPIDS As ALTERNATELOOKUPIDS_DATAITEM()
    Public SECURITYATTRIBUTES As SECURITYATTRIBUTES_DATAITEM()
    Public Property DECEASED As Boolean?
    Public Property DECEASEDDATE As FuzzyDate
    Public Property CONSTITUENT_SITEID As Guid?
    Public INTERESTS As INTERESTS_DATAITEM()
    Public Property PROSPECTMANAGERFUNDRAISERID As Guid?
    Public ADDRESSES As ADDRESSES_DATAITEM()
    Public PHONES As PHONES_DATAITEM()
    Public EMAILADDRESSES As EMAILADDRESSES_DATAITEM()
    Public CONSTITUENCIES As CONSTITUENCIES_DATAITEM()
    Public Property GROUPTYPEID As Guid?
    Public Property GROUPDESCRIPTION As String
    Public Property GROUPSTARTDATE As DateTime?
    Public Property ORG_INDUSTRYCODEID As Guid?
    ''' <summary>
    ''' Parsed from text with DataListStringValueToInt when the stored value is a string; otherwise
    ''' the boxed value is converted directly.
    ''' </summary>
    Public Property ORG_NUMEMPLOYEES As Integer?
    Public Property ORG_NUMSUBSIDIARIES As Integer?
    Public Property ORG_PARENTCORPID As Guid?
    Public Property MARITALSTATUSCODEID As Guid?
    Public Property SPOUSE_ID As Guid?
    Public Property SPOUSE_TITLECODEID As Guid?
    Public Property SPOUSE_FIRSTNAME As String
    Public Property SPOUSE_NICKNAME As String
    Public Property SPOUSE_MIDDLENAME As String
    Public Property SPOUSE_MAIDENNAME As String
    Public Property SPOUSE_LASTNAME As String
    Public Property SPOUSE_SUFFIXCODEID As Guid?
    Public Property SPOUSE_BIRTHDATE As FuzzyDate
    Public Property SPOUSE_GENDERCODE As SPOUSE_GENDERCODEVALUES
    Public Property SPOUSE_LOOKUPID As String
    Public Property SPOUSE_RELATIONSHIPTYPECODEID As Guid?
    Public Property SPOUSE_RECIPROCALTYPECODEID As Guid?
    ''' <summary>
    ''' The BUSINESS_ members describe a related organization record as flat fields rather than as
    ''' nested rows, and each one is read and written under its own key.
    ''' </summary>
    Public Property BUSINESS_ID As Guid?
    Public Property BUSINESS_ADDRESSBLOCK As String
    Public Property BUSINESS_ADDRESSTYPECODEID As Guid?
    Public Property BUSINESS_CART As String
    Public Property BUSINESS_CITY As String
    Public Property BUSINESS_COUNTRYID As Guid?
    Public Property BUSINESS_DONOTMAIL As Boolean?
    Public Property BUSINESS_DONOTMAILREASONCODEID As Guid?
    Public Property BUSINESS_DPC As String
    Public Property BUSINESS_EMAILADDRESS As String
    Public Property BUSINESS_EMAILADDRESSTYPECODEID As Guid?
    Public Property BUSINESS_INDUSTRYCODEID As Guid?
    Public Property BUSINESS_LOOKUPID As String
    Public Property BUSINESS_LOT As String
    Public Property BUSINESS_NAME As String
    Public Property BUSINESS_NUMEMPLOYEES As Integer?
    Public Property BUSINESS_NUMSUBSIDIARIES As Integer?
    Public Property BUSINESS_PARENTCORPID As Guid?
    Public Property BUSINESS_PHONENUMBER As String
    Public Property BUSINESS_PHONE_COUNTRYID As Guid?
    Public Property BUSINESS_PHONETYPECODEID As Guid?
    Public Property BUSINESS_RELATIONSHIPTYPECODEID As Guid?
    Public Property BUSINESS_RECIPROCALTYPECODEID As Guid?
    Public Property BUSINESS_STATEID As Guid?
    Public Property BUSINESS_WEBADDRESS As String
    Public Property BUSINESS_POSTCODE As String
    ''' <summary>
    ''' The SIMPLELIST members are loaded and saved under keys separate from the
    ''' RELATIONSHIPTYPECODEID and RECIPROCALTYPECODEID members above. SetValues and
    ''' BuildDataFormItemForSave never copy one into the other.
    ''' </summary>
    Public Property SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST As Guid?
    Public Property SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST As Guid?
    Public Property BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST As Guid?
    Public Property BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST As Guid?
    Public Property BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As Boolean?
    ''' <summary>
    ''' A plain Decimal, so it holds 0 until loaded. Because it can never be Nothing, save always
    ''' writes it, even for a row that never had a business relationship.
    ''' </summary>
    Public Property BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR As Decimal
    Public Property BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As Boolean?
    Public Property BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR As Decimal
    Public Property BUSINESS_PRIMARYRECOGNITIONTYPECODEID As Guid?
    Public Property BUSINESS_RECIPROCALRECOGNITIONTYPECODEID As Guid?
    Public Property BUSINESS_EMAILADDRESSSTARTDATE As DateTime?
    Public Property SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As Boolean?
    Public Property SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR As Decimal
    Public Property SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As Boolean?
    Public Property SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR As Decimal
    Public Property SPOUSE_PRIMARYRECOGNITIONTYPECODEID As Guid?
    Public Property SPOUSE_RECIPROCALRECOGNITIONTYPECODEID As Guid?
    ''' <summary>
    ''' Site rows for the constituent, built from CONSTITUENT_SITES_DATAITEM, are kept apart from
    ''' the single CONSTITUENT_SITEID value above.
    ''' </summary>
    Public CONSTITUENT_SITES As CONSTITUENT_SITES_DATAITEM()
    ''' <summary>
    ''' Batch bookkeeping values travel with the form like any other field. Nothing in this class
    ''' sets them except SetValues.
    ''' </summary>
    Public Property BATCHOWNERID As Guid?
    Public Property BATCHROWID As Guid?
    Public SPOUSE_ALTERNATELOOKUPIDS As SPOUSE_ALTERNATELOOKUPIDS_DATAITEM()

#End Region

#Region " Overrides "

    ''' <summary>
    ''' The save path: all typed members are flattened back into a fresh DataFormItem. Each call
    ''' builds a new item and new child items, so changes to the returned object do not flow back
    ''' into this instance.
    ''' </summary>
    Public Overrides Function ToDataFormItem() As DataFormItem
      Return BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Identifies which form definition this data belongs to by returning the SpecId shared member
    ''' of ConstituentUpdateBatchTemplateEditForm; nothing in the instance affects it.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID As Guid
      Get
        Return ConstituentUpdateBatchTemplateEditForm.SpecId
      End Get
    End Property

#End Region

#Region " DataListItem "

    ''' <summary>
    ''' Copies values out of dfi into the matching members, key by key. Simple fields go through
    ''' TryGetValueForPropertyAssignment with a typed local. Dates, numbers and collections go
    ''' through TryGetValue so the raw DataFormFieldValue can be checked for Nothing or DBNull and,
    ''' when it is text, parsed. A member is only assigned inside a successful branch, so a missing
    ''' key leaves the current value untouched. The constructors check dfi for Nothing before
    ''' calling; SetValuesFromDataFormItem does not.
    ''' </summary>
    Friend Sub SetValues(dfi As DataFormItem)
      ' These scratch locals are shared by every field below. Each one is reset before it is
      ' reused, so a value read for one key cannot leak into the next.
      Dim o As Object = Nothing
      Dim dffv As DataFormFieldValue = Nothing
      Dim strValue As String = Nothing
      Dim b As Boolean = Nothing
      ' b is a plain Boolean, so a successful read stores a Boolean? that has a value. A value of
      ' False is kept as False, not turned into Nothing.
      If dfi.TryGetValueForPropertyAssignment("VALIDATEONLY", b) Then
        VALIDATEONLY = b
      End If
      Dim btyp As Byte = Nothing
      ' The byte is converted to the enum by its position. For example 1 becomes Organization and
      ' 3 becomes Constituent_Group. A byte such as 7 is stored as an enum holding 7, with no
      ' named member, because nothing here checks the range.
      If dfi.TryGetValueForPropertyAssignment("CONSTITUENTTYPECODE", btyp) Then
        CONSTITUENTTYPECODE = btyp
      End If
      o = Nothing
      dffv = Nothing
      ' Fuzzy dates can arrive either as storage text or as an already typed value. Nothing and
      ' DBNull are both skipped, which leaves BIRTHDATE at whatever it held before.
      If dfi.TryGetValue("BIRTHDATE", dffv) Then
        If dffv IsNot Nothing Then
          o = dffv.Value
          If ((o IsNot Nothing) AndAlso (o IsNot DBNull.Value)) Then
            If TypeOf (o) Is String Then
              ' Text values are parsed by DataListUtility.DataListStringValueToFuzzyDate rather
              ' than by assigning the raw string.
              BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(o)
            Else
              ' The non-string branch relies on late-bound conversion of the boxed value. A value
              ' of an unrelated type fails at run time instead of being skipped.
              BIRTHDATE = o
            End If
          End If
        End If
      End If
      ' Clearing strValue before each key means a failed read cannot leave the previous field's
      ' text in place for the next field.
      strValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("FIRSTNAME", strValue) Then
        FIRSTNAME = strValue
      End If
      btyp = Nothing
      If dfi.TryGetValueForPropertyAssignment("GENDERCODE", btyp) Then
        GENDERCODE = btyp
      End If
      b = Nothing
      If dfi.TryGetValueForPropertyAssignment("GIVESANONYMOUSLY", b) Then
        GIVESANONYMOUSLY = b
      End If
      strValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("KEYNAME", strValue) Then
        KEYNAME = strValue
      End If
      strValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("LOOKUPID", strValue) Then
        LOOKUPID = strValue
      End If
      strValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("MAIDENNAME", strValue) Then
        MAIDENNAME = strValue
      End If
      strValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("MIDDLENAME", strValue) Then
        MIDDLENAME = strValue
      End If
      strValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("NICKNAME", strValue) Then
        NICKNAME = strValue
      End If
      ' Guid = Nothing gives Guid.Empty. Only a successful read assigns it, so an absent key
      ' leaves SUFFIXCODEID as Nothing rather than an empty Guid.
      Dim g As Guid = Nothing
      If dfi.TryGetValueForPropertyAssignment("SUFFIXCODEID", g) Then
        SUFFIXCODEID = g
      End If
      g = Nothing
      If dfi.TryGetValueForPropertyAssignment("TITLECODEID", g) Then
        TITLECODEID = g
      End If
      strValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("WEBADDRESS", strValue) Then
        WEBADDRESS = strValue
      End If
      o = Nothing
      dffv = Nothing
      ' Collections are stored as a field whose Value holds an object exposing Items, the child
      ' DataFormItems. Every collection below follows the same path: skip on a missing key, a
      ' missing value, DBNull or missing Items; otherwise rebuild the whole array.
      If dfi.TryGetValue("ALTERNATELOOKUPIDS", dffv) Then
        If dffv IsNot Nothing Then
          o = dffv.Value
          If ((o IsNot Nothing) AndAlso (o IsNot DBNull.Value)) Then
            ' Items is reached through late binding on Object, so the field value only needs to
            ' expose a member by that name at run time.
            o = o.Items
            If (o IsNot Nothing) Then
              Dim alist As New List(Of ALTERNATELOOKUPIDS_DATAITEM)
              ' Child items are converted in their stored order. Each one becomes a new
              ' ALTERNATELOOKUPIDS_DATAITEM filled by that class's own SetValues.
              For Each i As DataFormItem In o
                Dim t As New ALTERNATELOOKUPIDS_DATAITEM
                t.SetValues(i)
                alist.Add(t)
              Next
              ' The array replaces any earlier ALTERNATELOOKUPIDS array outright rather than
              ' merging with it. An Items with no elements gives an empty array, not Nothing.
              o = alist.ToArray
              ALTERNATELOOKUPIDS = o
            End If
          End If
        End If
      End If
      o = Nothing
      dffv = Nothing
      ' Same collection path as ALTERNATELOOKUPIDS, with each child becoming a
      ' SECURITYATTRIBUTES_DATAITEM that carries a single Guid.
      If dfi.TryGetValue("SECURITYATTRIBUTES", dffv) Then
        If dffv IsNot Nothing Then
          o = dffv.Value
          If ((o IsNot Nothing) AndAlso (o IsNot DBNull.Value)) Then
            o = o.Items
            If (o IsNot Nothing) Then
              Dim alist As New List(Of SECURITYATTRIBUTES_DATAITEM)
              For Each i As DataFormItem In o
                Dim t As New SECURITYATTRIBUTES_DATAITEM
                t.SetValues(i)
                alist.Add(t)
              Next
              o = alist.ToArray
              SECURITYATTRIBUTES = o
            End If
          End If
        End If
      End If
      b = Nothing
      If dfi.TryGetValueForPropertyAssignment("DECEASED", b) Then
        DECEASED = b
      End If
      o = Nothing
      dffv = Nothing
      ' Same FuzzyDate handling as BIRTHDATE: text is parsed and typed values are converted.
      ' Nothing or DBNull leaves DECEASEDDATE as it was, independent of the DECEASED flag read
      ' just above.
      If dfi.TryGetValue("DECEASEDDATE", dffv) Then
        If dffv IsNot Nothing Then
          o = dffv.Value
          If ((o IsNot Nothing) AndAlso (o IsNot DBNull.Value)) Then
            If TypeOf (o) Is String Then
              DECEASEDDATE = DataListUtility.DataListStringValueToFuzzyDate(o)
            Else
              DECEASEDDATE = o
            End If
          End If
        End If
      End If
      g = Nothing
      If dfi.TryGetValueForPropertyAssignment("CONSTITUENT_SITEID", g) Then
        CONSTITUENT_SITEID = g
      End If
      o = Nothing
      dffv = Nothing
      ' Interest rows are rebuilt one INTERESTS_DATAITEM per child item, keeping the stored order.
      If dfi.TryGetValue("INTERESTS", dffv) Then
        If dffv IsNot Nothing Then
          o = dffv.Value
          If ((o IsNot Nothing) AndAlso (o IsNot DBNull.Value)) Then
            o = o.Items
            If (o IsNot Nothing) Then
              Dim alist As New List(Of INTERESTS_DATAITEM)
              For Each i As DataFormItem In o
                Dim t As New INTERESTS_DATAITEM
                t.SetValues(i)
                alist.Add(t)
              Next
              o = alist.ToArray
              INTERESTS = o
            End If
          End If
        End If
      End If
      g = Nothing
      If dfi.TryGetValueForPropertyAssignment("PROSPECTMANAGERFUNDRAISERID", g) Then
        PROSPECTMANAGERFUNDRAISERID = g
      End If
      o = Nothing
      dffv = Nothing
      ' Address rows are the largest child type. Each child item fills an ADDRESSES_DATAITEM
      ' through its own SetValues, which parses month-day and integer fields itself.
      If dfi.TryGetValue("ADDRESSES", dffv) Then
        If dffv IsNot Nothing Then
          o = dffv.Value
          If ((o IsNot Nothing) AndAlso (o IsNot DBNull.Value)) Then
            o = o.Items
            If (o IsNot Nothing) Then
              Dim alist As New List(Of ADDRESSES_DATAITEM)
              For Each i As DataFormItem In o
                Dim t As New ADDRESSES_DATAITEM
                t.SetValues(i)
                alist.Add(t)
              Next
              o = alist.ToArray
              ADDRESSES = o
            End If
          End If
        End If
      End If
      o = Nothing
      dffv = Nothing
      ' Phone rows follow the same rebuild. Each new PHONES_DATAITEM starts with its seasonal
      ' dates already set by their initializers, before its SetValues runs.
      If dfi.TryGetValue("PHONES", dffv) Then
        If dffv IsNot Nothing Then
          o = dffv.Value
          If ((o IsNot Nothing) AndAlso (o IsNot DBNull.Value)) Then
            o = o.Items
            If (o IsNot Nothing) Then
              Dim alist As New List(Of PHONES_DATAITEM)
              For Each i As DataFormItem In o
                Dim t As New PHONES_DATAITEM
                t.SetValues(i)
                alist.Add(t)
              Next
              o = alist.ToArray
              PHONES = o
            End If
          End If
        End If
      End If
      o = Nothing
      dffv = Nothing
      ' Email rows follow the same rebuild, one EMAILADDRESSES_DATAITEM per child item.
      If dfi.TryGetValue("EMAILADDRESSES", dffv) Then
        If dffv IsNot Nothing Then
          o = dffv.Value
          If ((o IsNot Nothing) AndAlso (o IsNot DBNull.Value)) Then
            o = o.Items
            If (o IsNot Nothing) Then
              Dim alist As New List(Of EMAILADDRESSES_DATAITEM)
              For Each i As DataFormItem In o
                Dim t As New EMAILADDRESSES_DATAITEM
                t.SetValues(i)
                alist.Add(t)
              Next
              o = alist.ToArray
              EMAILADDRESSES = o
            End If
          End If
        End If
      End If
      o = Nothing
      dffv = Nothing
      ' Constituency rows follow the same rebuild, one CONSTITUENCIES_DATAITEM per child item
      ' holding a code and a date range.
      If dfi.TryGetValue("CONSTITUENCIES", dffv) Then
        If dffv IsNot Nothing Then
          o = dffv.Value
          If ((o IsNot Nothing) AndAlso (o IsNot DBNull.Value)) Then
            o = o.Items
            If (o IsNot Nothing) Then
              Dim alist As New List(Of CONSTITUENCIES_DATAITEM)
              For Each i As DataFormItem In o
                Dim t As New CONSTITUENCIES_DATAITEM
                t.SetValues(i)
                alist.Add(t)
              Next
              o = alist.ToArray
              CONSTITUENCIES = o
            End If
          End If
        End If
      End If
      g = Nothing
      If dfi.TryGetValueForPropertyAssignment("GROUPTYPEID", g) Then
        GROUPTYPEID = g
      End If
      strValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("GROUPDESCRIPTION", strValue) Then
        GROUPDESCRIPTION = strValue
      End If
      ' Plain dates need no text parsing here. A DateTime? local is filled directly by
      ' TryGetValueForPropertyAssignment.
      Dim dt As DateTime? = Nothing
      If dfi.TryGetValueForPropertyAssignment("GROUPSTARTDATE", dt) Then
        GROUPSTARTDATE = dt
      End If
      g = Nothing
      If dfi.TryGetValueForPropertyAssignment("ORG_INDUSTRYCODEID", g) Then
        ORG_INDUSTRYCODEID = g
      End If
      o = Nothing
      dffv = Nothing
      Dim i32 As Integer? = Nothing
      ' Counts use the raw-value path so text can be parsed. For example the text "250" goes
      ' through DataListStringValueToInt, while a boxed Integer 250 is converted directly; both
      ' end as 250.
      If dfi.TryGetValue("ORG_NUMEMPLOYEES", dffv) Then
        If dffv IsNot Nothing Then
          o = dffv.Value
          If ((o IsNot Nothing) AndAlso (o IsNot DBNull.Value)) Then
            If TypeOf (o) Is String Then
              ORG_NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(o)
            Else
              ORG_NUMEMPLOYEES = o
            End If
          End If
        End If
      End If
      o = Nothing
      dffv = Nothing
      ' Same integer handling as ORG_NUMEMPLOYEES. Nothing or DBNull leaves ORG_NUMSUBSIDIARIES as
      ' Nothing on a fresh instance.
      If dfi.TryGetValue("ORG_NUMSUBSIDIARIES", dffv) Then
        If dffv IsNot Nothing Then
          o = dffv.Value
          If ((o IsNot Nothing) AndAlso (o IsNot DBNull.Value)) Then
            If TypeOf (o) Is String Then
              ORG_NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(o)
            Else
              ORG_NUMSUBSIDIARIES = o
            End If
          End If
        End If
      End If
      g = Nothing
      If dfi.TryGetValueForPropertyAssignment("ORG_PARENTCORPID", g) Then
        ORG_PARENTCORPID = g
      End If
      g = Nothing
      If dfi.TryGetValueForPropertyAssignment("MARITALSTATUSCODEID", g) Then
        MARITALSTATUSCODEID = g
      End If
      ' The SPOUSE_ fields describe a second person as flat members. Each is read only when its
      ' own key is present, so a partly filled spouse section loads only the fields that exist.
      g = Nothing
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_ID", g) Then
        SPOUSE_ID = g
      End If
      g = Nothing
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_TITLECODEID", g) Then
        SPOUSE_TITLECODEID = g
      End If
      strValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_FIRSTNAME", strValue) Then
        SPOUSE_FIRSTNAME = strValue
      End If
      strValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_NICKNAME", strValue) Then
        SPOUSE_NICKNAME = strValue
      End If
      strValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_MIDDLENAME", strValue) Then
        SPOUSE_MIDDLENAME = strValue
      End If
      strValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_MAIDENNAME", strValue) Then
        SPOUSE_MAIDENNAME = strValue
      End If
      strValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_LASTNAME", strValue) Then
        SPOUSE_LASTNAME = strValue
      End If
      g = Nothing
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_SUFFIXCODEID", g) Then
        SPOUSE_SUFFIXCODEID = g
      End If
      o = Nothing
      dffv = Nothing
      ' The spouse birth date uses the same text or typed-value handling as BIRTHDATE.
      If dfi.TryGetValue("SPOUSE_BIRTHDATE", dffv) Then
        If dffv IsNot Nothing Then
          o = dffv.Value
          If ((o IsNot Nothing) AndAlso (o IsNot DBNull.Value)) Then
            If TypeOf (o) Is String Then
              SPOUSE_BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(o)
            Else
              SPOUSE_BIRTHDATE = o
            End If
          End If
        End If
      End If
      ' Reuses btyp for a separate enum. For example a byte of 2 becomes Female and 0 becomes
      ' Unknown, following member position in SPOUSE_GENDERCODEVALUES.
      btyp = Nothing
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_GENDERCODE", btyp) Then
        SPOUSE_GENDERCODE = btyp
      End If
      strValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_LOOKUPID", strValue) Then
        SPOUSE_LOOKUPID = strValue
      End If
      g = Nothing
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_RELATIONSHIPTYPECODEID", g) Then
        SPOUSE_RELATIONSHIPTYPECODEID = g
      End If
      g = Nothing
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALTYPECODEID", g) Then
        SPOUSE_RECIPROCALTYPECODEID = g
      End If
      ' The business section starts here. As with the spouse section, its fields are read one by
      ' one with no check that they belong together.
      g = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_ID", g) Then
        BUSINESS_ID = g
      End If
      strValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_ADDRESSBLOCK", strValue) Then
        BUSINESS_ADDRESSBLOCK = strValue
      End If
      g = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_ADDRESSTYPECODEID", g) Then
        BUSINESS_ADDRESSTYPECODEID = g
      End If
      strValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_CART", strValue) Then
        BUSINESS_CART = strValue
      End If
      strValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_CITY", strValue) Then
        BUSINESS_CITY = strValue
      End If
      g = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_COUNTRYID", g) Then
        BUSINESS_COUNTRYID = g
      End If
      b = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_DONOTMAIL", b) Then
        BUSINESS_DONOTMAIL = b
      End If
      g = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_DONOTMAILREASONCODEID", g) Then
        BUSINESS_DONOTMAILREASONCODEID = g
      End If
      strValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_DPC", strValue) Then
        BUSINESS_DPC = strValue
      End If
      strValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_EMAILADDRESS", strValue) Then
        BUSINESS_EMAILADDRESS = strValue
      End If
      g = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_EMAILADDRESSTYPECODEID", g) Then
        BUSINESS_EMAILADDRESSTYPECODEID = g
      End If
      g = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_INDUSTRYCODEID", g) Then
        BUSINESS_INDUSTRYCODEID = g
      End If
      strValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_LOOKUPID", strValue) Then
        BUSINESS_LOOKUPID = strValue
      End If
      strValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_LOT", strValue) Then
        BUSINESS_LOT = strValue
      End If
      strValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_NAME", strValue) Then
        BUSINESS_NAME = strValue
      End If
      o = Nothing
      dffv = Nothing
      ' Same integer parsing as the ORG_ counts: text through DataListStringValueToInt, any other
      ' value converted directly.
      If dfi.TryGetValue("BUSINESS_NUMEMPLOYEES", dffv) Then
        If dffv IsNot Nothing Then
          o = dffv.Value
          If ((o IsNot Nothing) AndAlso (o IsNot DBNull.Value)) Then
            If TypeOf (o) Is String Then
              BUSINESS_NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(o)
            Else
              BUSINESS_NUMEMPLOYEES = o
            End If
          End If
        End If
      End If
      o = Nothing
      dffv = Nothing
      If dfi.TryGetValue("BUSINESS_NUMSUBSIDIARIES", dffv) Then
        If dffv IsNot Nothing Then
          o = dffv.Value
          If ((o IsNot Nothing) AndAlso (o IsNot DBNull.Value)) Then
            If TypeOf (o) Is String Then
              BUSINESS_NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(o)
            Else
              BUSINESS_NUMSUBSIDIARIES = o
            End If
          End If
        End If
      End If
      g = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_PARENTCORPID", g) Then
        BUSINESS_PARENTCORPID = g
      End If
      strValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_PHONENUMBER", strValue) Then
        BUSINESS_PHONENUMBER = strValue
      End If
      g = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_PHONE_COUNTRYID", g) Then
        BUSINESS_PHONE_COUNTRYID = g
      End If
      g = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_PHONETYPECODEID", g) Then
        BUSINESS_PHONETYPECODEID = g
      End If
      g = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_RELATIONSHIPTYPECODEID", g) Then
        BUSINESS_RELATIONSHIPTYPECODEID = g
      End If
      g = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_RECIPROCALTYPECODEID", g) Then
        BUSINESS_RECIPROCALTYPECODEID = g
      End If
      g = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_STATEID", g) Then
        BUSINESS_STATEID = g
      End If
      strValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_WEBADDRESS", strValue) Then
        BUSINESS_WEBADDRESS = strValue
      End If
      strValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_POSTCODE", strValue) Then
        BUSINESS_POSTCODE = strValue
      End If
      ' The SIMPLELIST keys are read into their own members, independent of the matching
      ' relationship type values read earlier.
      g = Nothing
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST", g) Then
        SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST = g
      End If
      g = Nothing
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST", g) Then
        SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST = g
      End If
      g = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST", g) Then
        BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST = g
      End If
      g = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST", g) Then
        BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST = g
      End If
      b = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS", b) Then
        BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = b
      End If
      o = Nothing
      dffv = Nothing
      ' Match factors are parsed from text with DataListStringValueToDec, and boxed numbers are
      ' converted directly. For example a boxed Decimal 0.5 stores 0.5. When the key is absent,
      ' the member keeps 0 on a fresh instance because it is not nullable.
      If dfi.TryGetValue("BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR", dffv) Then
        If dffv IsNot Nothing Then
          o = dffv.Value
          If ((o IsNot Nothing) AndAlso (o IsNot DBNull.Value)) Then
            If TypeOf (o) Is String Then
              BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(o)
            Else
              BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR = o
            End If
          End If
        End If
      End If
      b = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", b) Then
        BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = b
      End If
      o = Nothing
      dffv = Nothing
      If dfi.TryGetValue("BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR", dffv) Then
        If dffv IsNot Nothing Then
          o = dffv.Value
          If ((o IsNot Nothing) AndAlso (o IsNot DBNull.Value)) Then
            If TypeOf (o) Is String Then
              BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(o)
            Else
              BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR = o
            End If
          End If
        End If
      End If
      g = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_PRIMARYRECOGNITIONTYPECODEID", g) Then
        BUSINESS_PRIMARYRECOGNITIONTYPECODEID = g
      End If
      g = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_RECIPROCALRECOGNITIONTYPECODEID", g) Then
        BUSINESS_RECIPROCALRECOGNITIONTYPECODEID = g
      End If
      ' A second DateTime? local is declared for this date rather than reusing dt; it is filled
      ' the same direct way.
      Dim dtv As DateTime? = Nothing
      If dfi.TryGetValueForPropertyAssignment("BUSINESS_EMAILADDRESSSTARTDATE", dtv) Then
        BUSINESS_EMAILADDRESSSTARTDATE = dtv
      End If
      b = Nothing
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS", b) Then
        SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = b
      End If
      ' Spouse match factors repeat the business match factor handling: text is parsed, other
      ' values are converted, and an absent key leaves 0.
      o = Nothing
      dffv = Nothing
      If dfi.TryGetValue("SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR", dffv) Then
        If dffv IsNot Nothing Then
          o = dffv.Value
          If ((o IsNot Nothing) AndAlso (o IsNot DBNull.Value)) Then
            If TypeOf (o) Is String Then
              SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(o)
            Else
              SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR = o
            End If
          End If
        End If
      End If
      b = Nothing
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", b) Then
        SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = b
      End If
      o = Nothing
      dffv = Nothing
      If dfi.TryGetValue("SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR", dffv) Then
        If dffv IsNot Nothing Then
          o = dffv.Value
          If ((o IsNot Nothing) AndAlso (o IsNot DBNull.Value)) Then
            If TypeOf (o) Is String Then
              SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(o)
            Else
              SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR = o
            End If
          End If
        End If
      End If
      g = Nothing
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_PRIMARYRECOGNITIONTYPECODEID", g) Then
        SPOUSE_PRIMARYRECOGNITIONTYPECODEID = g
      End If
      g = Nothing
      If dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALRECOGNITIONTYPECODEID", g) Then
        SPOUSE_RECIPROCALRECOGNITIONTYPECODEID = g
      End If
      o = Nothing
      dffv = Nothing
      ' Site rows are rebuilt as CONSTITUENT_SITES_DATAITEM objects, each holding one SITEID.
      If dfi.TryGetValue("CONSTITUENT_SITES", dffv) Then
        If dffv IsNot Nothing Then
          o = dffv.Value
          If ((o IsNot Nothing) AndAlso (o IsNot DBNull.Value)) Then
            o = o.Items
            If (o IsNot Nothing) Then
              Dim alist As New List(Of CONSTITUENT_SITES_DATAITEM)
              For Each i As DataFormItem In o
                Dim t As New CONSTITUENT_SITES_DATAITEM
                t.SetValues(i)
                alist.Add(t)
              Next
              o = alist.ToArray
              CONSTITUENT_SITES = o
            End If
          End If
        End If
      End If
      ' The batch owner and row identifiers are loaded like any other Guid field, so they are only
      ' as present as the incoming item makes them.
      g = Nothing
      If dfi.TryGetValueForPropertyAssignment("BATCHOWNERID", g) Then
        BATCHOWNERID = g
      End If
      g = Nothing
      If dfi.TryGetValueForPropertyAssignment("BATCHROWID", g) Then
        BATCHROWID = g
      End If
      o = Nothing
      dffv = Nothing
      ' The last collection mirrors ALTERNATELOOKUPIDS but fills the separate
      ' SPOUSE_ALTERNATELOOKUPIDS_DATAITEM type under its own key.
      If dfi.TryGetValue("SPOUSE_ALTERNATELOOKUPIDS", dffv) Then
        If dffv IsNot Nothing Then
          o = dffv.Value
          If ((o IsNot Nothing) AndAlso (o IsNot DBNull.Value)) Then
            o = o.Items
            If (o IsNot Nothing) Then
              Dim alist As New List(Of SPOUSE_ALTERNATELOOKUPIDS_DATAITEM)
              For Each i As DataFormItem In o
                Dim t As New SPOUSE_ALTERNATELOOKUPIDS_DATAITEM
                t.SetValues(i)
                alist.Add(t)
              Next
              o = alist.ToArray
              SPOUSE_ALTERNATELOOKUPIDS = o
            End If
          End If
        End If
      End If
    End Sub

    ''' <summary>
    ''' Builds the outgoing item by writing each member under the key SetValues reads. This symmetry
    ''' is what lets load and save round-trip. Scalars are boxed into o and passed to
    ''' SetValueIfNotNull. Fuzzy dates are first turned into storage text. Collections are replaced
    ''' by arrays of child DataFormItems.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataFormItem
      Dim dfi As New DataFormItem
      ' One Object local is reused for every field, and each field assigns it before use, so no
      ' earlier value survives into the next call.
      Dim o As Object = Nothing
      ' Boxing a Boolean? that has no value yields a Nothing reference, so an unset member reaches
      ' SetValueIfNotNull as Nothing rather than as False.
      o = VALIDATEONLY
      dfi.SetValueIfNotNull("VALIDATEONLY", o)
      ' The enum is boxed as itself, not as a byte, even though SetValues read it from a byte.
      o = CONSTITUENTTYPECODE
      dfi.SetValueIfNotNull("CONSTITUENTTYPECODE", o)
      ' ToStorageString is called on the member with no check for an unset value, so what is
      ' written for a date never loaded is whatever ToStorageString returns for the default value.
      o = BIRTHDATE.ToStorageString
      dfi.SetValueIfNotNull("BIRTHDATE", o)
      o = FIRSTNAME
      dfi.SetValueIfNotNull("FIRSTNAME", o)
      o = GENDERCODE
      dfi.SetValueIfNotNull("GENDERCODE", o)
      o = GIVESANONYMOUSLY
      dfi.SetValueIfNotNull("GIVESANONYMOUSLY", o)
      o = KEYNAME
      dfi.SetValueIfNotNull("KEYNAME", o)
      o = LOOKUPID
      dfi.SetValueIfNotNull("LOOKUPID", o)
      o = MAIDENNAME
      dfi.SetValueIfNotNull("MAIDENNAME", o)
      o = MIDDLENAME
      dfi.SetValueIfNotNull("MIDDLENAME", o)
      o = NICKNAME
      dfi.SetValueIfNotNull("NICKNAME", o)
      o = SUFFIXCODEID
      dfi.SetValueIfNotNull("SUFFIXCODEID", o)
      o = TITLECODEID
      dfi.SetValueIfNotNull("TITLECODEID", o)
      o = WEBADDRESS
      dfi.SetValueIfNotNull("WEBADDRESS", o)
      ' When the array is set, each row is converted by its own BuildDataFormItemForSave in array
      ' order. When it is Nothing, o stays Nothing and is still passed under the key.
      o = ALTERNATELOOKUPIDS
      If o IsNot Nothing AndAlso
         o IsNot DBNull.Value Then
        Dim alist As New List(Of DataFormItem)
        Dim di As DataFormItem
        For Each i As ALTERNATELOOKUPIDS_DATAITEM In o
          di = i.BuildDataFormItemForSave
          alist.Add(di)
        Next
        ' An empty array becomes an empty DataFormItem array, which stays distinct from the
        ' Nothing case.
        o = alist.ToArray
      End If
      dfi.SetValueIfNotNull("ALTERNATELOOKUPIDS", o)
      o = SECURITYATTRIBUTES
      If o IsNot Nothing AndAlso
         o IsNot DBNull.Value Then
        Dim alist As New List(Of DataFormItem)
        Dim di As DataFormItem
        For Each i As SECURITYATTRIBUTES_DATAITEM In o
          di = i.BuildDataFormItemForSave
          alist.Add(di)
        Next
        o = alist.ToArray
      End If
      ' SECURITYATTRIBUTES is stored under its key whether it became a converted array or stayed
      ' Nothing.
      dfi.SetValueIfNotNull("SECURITYATTRIBUTES", o)
      o = DECEASED
      dfi.SetValueIfNotNull("DECEASED", o)
      ' The deceased date is written as storage text in the same way as BIRTHDATE, whatever
      ' DECEASED holds.
      o = DECEASEDDATE.ToStorageString
      dfi.SetValueIfNotNull("DECEASEDDATE", o)
      o = CONSTITUENT_SITEID
      dfi.SetValueIfNotNull("CONSTITUENT_SITEID", o)
      o = INTERESTS
      If o IsNot Nothing AndAlso
         o IsNot DBNull.Value Then
        Dim alist As New List(Of DataFormItem)
        Dim di As DataFormItem
        For Each i As INTERESTS_DATAITEM In o
          di = i.BuildDataFormItemForSave
          alist.Add(di)
        Next
        o = alist.ToArray
      End If
      dfi.SetValueIfNotNull("INTERESTS", o)
      o = PROSPECTMANAGERFUNDRAISERID
      dfi.SetValueIfNotNull("PROSPECTMANAGERFUNDRAISERID", o)
      ' Address rows are converted one by one, so the saved order matches the array order, which
      ' in turn matches the order SetValues read.
      o = ADDRESSES
      If o IsNot Nothing AndAlso
         o IsNot DBNull.Value Then
        Dim alist As New List(Of DataFormItem)
        Dim di As DataFormItem
        For Each i As ADDRESSES_DATAITEM In o
          di = i.BuildDataFormItemForSave
          alist.Add(di)
        Next
        o = alist.ToArray
      End If
      dfi.SetValueIfNotNull("ADDRESSES", o)
      o = PHONES
      If o IsNot Nothing AndAlso
         o IsNot DBNull.Value Then
        Dim alist As New List(Of DataFormItem)
        Dim di As DataFormItem
        For Each i As PHONES_DATAITEM In o
          di = i.BuildDataFormItemForSave
          alist.Add(di)
        Next
        o = alist.ToArray
      End If
      dfi.SetValueIfNotNull("PHONES", o)
      o = EMAILADDRESSES
      If o IsNot Nothing AndAlso
         o IsNot DBNull.Value Then
        Dim alist As New List(Of DataFormItem)
        Dim di As DataFormItem
        For Each i As EMAILADDRESSES_DATAITEM In o
          di = i.BuildDataFormItemForSave
          alist.Add(di)
        Next
        o = alist.ToArray
      End If
      dfi.SetValueIfNotNull("EMAILADDRESSES", o)
      o = CONSTITUENCIES
      If o IsNot Nothing AndAlso
         o IsNot DBNull.Value Then
        Dim alist As New List(Of DataFormItem)
        Dim di As DataFormItem
        For Each i As CONSTITUENCIES_DATAITEM In o
          di = i.BuildDataFormItemForSave
          alist.Add(di)
        Next
        o = alist.ToArray
      End If
      dfi.SetValueIfNotNull("CONSTITUENCIES", o)
      o = GROUPTYPEID
      dfi.SetValueIfNotNull("GROUPTYPEID", o)
      o = GROUPDESCRIPTION
      dfi.SetValueIfNotNull("GROUPDESCRIPTION", o)
      o = GROUPSTARTDATE
      dfi.SetValueIfNotNull("GROUPSTARTDATE", o)
      o = ORG_INDUSTRYCODEID
      dfi.SetValueIfNotNull("ORG_INDUSTRYCODEID", o)
      o = ORG_NUMEMPLOYEES
      dfi.SetValueIfNotNull("ORG_NUMEMPLOYEES", o)
      o = ORG_NUMSUBSIDIARIES
      dfi.SetValueIfNotNull("ORG_NUMSUBSIDIARIES", o)
      o = ORG_PARENTCORPID
      dfi.SetValueIfNotNull("ORG_PARENTCORPID", o)
      o = MARITALSTATUSCODEID
      dfi.SetValueIfNotNull("MARITALSTATUSCODEID", o)
      o = SPOUSE_ID
      dfi.SetValueIfNotNull("SPOUSE_ID", o)
      o = SPOUSE_TITLECODEID
      dfi.SetValueIfNotNull("SPOUSE_TITLECODEID", o)
      o = SPOUSE_FIRSTNAME
      dfi.SetValueIfNotNull("SPOUSE_FIRSTNAME", o)
      o = SPOUSE_NICKNAME
      dfi.SetValueIfNotNull("SPOUSE_NICKNAME", o)
      o = SPOUSE_MIDDLENAME
      dfi.SetValueIfNotNull("SPOUSE_MIDDLENAME", o)
      o = SPOUSE_MAIDENNAME
      dfi.SetValueIfNotNull("SPOUSE_MAIDENNAME", o)
      o = SPOUSE_LASTNAME
      dfi.SetValueIfNotNull("SPOUSE_LASTNAME", o)
      o = SPOUSE_SUFFIXCODEID
      dfi.SetValueIfNotNull("SPOUSE_SUFFIXCODEID", o)
      ' The spouse birth date is also written as storage text.
      o = SPOUSE_BIRTHDATE.ToStorageString
      dfi.SetValueIfNotNull("SPOUSE_BIRTHDATE", o)
      o = SPOUSE_GENDERCODE
      dfi.SetValueIfNotNull("SPOUSE_GENDERCODE", o)
      o = SPOUSE_LOOKUPID
      dfi.SetValueIfNotNull("SPOUSE_LOOKUPID", o)
      o = SPOUSE_RELATIONSHIPTYPECODEID
      dfi.SetValueIfNotNull("SPOUSE_RELATIONSHIPTYPECODEID", o)
      o = SPOUSE_RECIPROCALTYPECODEID
      dfi.SetValueIfNotNull("SPOUSE_RECIPROCALTYPECODEID", o)
      o = BUSINESS_ID
      dfi.SetValueIfNotNull("BUSINESS_ID", o)
      o = BUSINESS_ADDRESSBLOCK
      dfi.SetValueIfNotNull("BUSINESS_ADDRESSBLOCK", o)
      o = BUSINESS_ADDRESSTYPECODEID
      dfi.SetValueIfNotNull("BUSINESS_ADDRESSTYPECODEID", o)
      o = BUSINESS_CART
      dfi.SetValueIfNotNull("BUSINESS_CART", o)
      o = BUSINESS_CITY
      dfi.SetValueIfNotNull("BUSINESS_CITY", o)
      o = BUSINESS_COUNTRYID
      dfi.SetValueIfNotNull("BUSINESS_COUNTRYID", o)
      o = BUSINESS_DONOTMAIL
      dfi.SetValueIfNotNull("BUSINESS_DONOTMAIL", o)
      o = BUSINESS_DONOTMAILREASONCODEID
      dfi.SetValueIfNotNull("BUSINESS_DONOTMAILREASONCODEID", o)
      o = BUSINESS_DPC
      dfi.SetValueIfNotNull("BUSINESS_DPC", o)
      o = BUSINESS_EMAILADDRESS
      dfi.SetValueIfNotNull("BUSINESS_EMAILADDRESS", o)
      o = BUSINESS_EMAILADDRESSTYPECODEID
      dfi.SetValueIfNotNull("BUSINESS_EMAILADDRESSTYPECODEID", o)
      o = BUSINESS_INDUSTRYCODEID
      dfi.SetValueIfNotNull("BUSINESS_INDUSTRYCODEID", o)
      o = BUSINESS_LOOKUPID
      dfi.SetValueIfNotNull("BUSINESS_LOOKUPID", o)
      o = BUSINESS_LOT
      dfi.SetValueIfNotNull("BUSINESS_LOT", o)
      o = BUSINESS_NAME
      dfi.SetValueIfNotNull("BUSINESS_NAME", o)
      ' Integer? counts are boxed as they are: Nothing when unset, otherwise the boxed number.
      o = BUSINESS_NUMEMPLOYEES
      dfi.SetValueIfNotNull("BUSINESS_NUMEMPLOYEES", o)
      o = BUSINESS_NUMSUBSIDIARIES
      dfi.SetValueIfNotNull("BUSINESS_NUMSUBSIDIARIES", o)
      o = BUSINESS_PARENTCORPID
      dfi.SetValueIfNotNull("BUSINESS_PARENTCORPID", o)
      o = BUSINESS_PHONENUMBER
      dfi.SetValueIfNotNull("BUSINESS_PHONENUMBER", o)
      o = BUSINESS_PHONE_COUNTRYID
      dfi.SetValueIfNotNull("BUSINESS_PHONE_COUNTRYID", o)
      o = BUSINESS_PHONETYPECODEID
      dfi.SetValueIfNotNull("BUSINESS_PHONETYPECODEID", o)
      o = BUSINESS_RELATIONSHIPTYPECODEID
      dfi.SetValueIfNotNull("BUSINESS_RELATIONSHIPTYPECODEID", o)
      o = BUSINESS_RECIPROCALTYPECODEID
      dfi.SetValueIfNotNull("BUSINESS_RECIPROCALTYPECODEID", o)
      o = BUSINESS_STATEID
      dfi.SetValueIfNotNull("BUSINESS_STATEID", o)
      o = BUSINESS_WEBADDRESS
      dfi.SetValueIfNotNull("BUSINESS_WEBADDRESS", o)
      o = BUSINESS_POSTCODE
      dfi.SetValueIfNotNull("BUSINESS_POSTCODE", o)
      o = SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST
      dfi.SetValueIfNotNull("SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST", o)
      o = SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST
      dfi.SetValueIfNotNull("SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST", o)
      o = BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST
      dfi.SetValueIfNotNull("BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST", o)
      o = BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST
      dfi.SetValueIfNotNull("BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST", o)
      o = BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS
      dfi.SetValueIfNotNull("BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS", o)
      ' Decimal match factors never box to Nothing, so these four keys are always written, with 0
      ' when never loaded.
      o = BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR
      dfi.SetValueIfNotNull("BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR", o)
      o = BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
      dfi.SetValueIfNotNull("BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", o)
      o = BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR
      dfi.SetValueIfNotNull("BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR", o)
      o = BUSINESS_PRIMARYRECOGNITIONTYPECODEID
      dfi.SetValueIfNotNull("BUSINESS_PRIMARYRECOGNITIONTYPECODEID", o)
      o = BUSINESS_RECIPROCALRECOGNITIONTYPECODEID
      dfi.SetValueIfNotNull("BUSINESS_RECIPROCALRECOGNITIONTYPECODEID", o)
      o = BUSINESS_EMAILADDRESSSTARTDATE
      dfi.SetValueIfNotNull("BUSINESS_EMAILADDRESSSTARTDATE", o)
      o = SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS
      dfi.SetValueIfNotNull("SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS", o)
      o = SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR
      dfi.SetValueIfNotNull("SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR", o)
      o = SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
      dfi.SetValueIfNotNull("SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", o)
      o = SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR
      dfi.SetValueIfNotNull("SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR", o)
      o = SPOUSE_PRIMARYRECOGNITIONTYPECODEID
      dfi.SetValueIfNotNull("SPOUSE_PRIMARYRECOGNITIONTYPECODEID", o)
      o = SPOUSE_RECIPROCALRECOGNITIONTYPECODEID
      dfi.SetValueIfNotNull("SPOUSE_RECIPROCALRECOGNITIONTYPECODEID", o)
      ' Site rows use the same conversion as the earlier collections, each contributing a child
      ' item with only SITEID.
      o = CONSTITUENT_SITES
      If o IsNot Nothing AndAlso
         o IsNot DBNull.Value Then
        Dim alist As New List(Of DataFormItem)
        Dim di As DataFormItem
        For Each i As CONSTITUENT_SITES_DATAITEM In o
          di = i.BuildDataFormItemForSave
          alist.Add(di)
        Next
        o = alist.ToArray
      End If
      dfi.SetValueIfNotNull("CONSTITUENT_SITES", o)
      o = BATCHOWNERID
      dfi.SetValueIfNotNull("BATCHOWNERID", o)
      o = BATCHROWID
      dfi.SetValueIfNotNull("BATCHROWID", o)
      ' SPOUSE_ALTERNATELOOKUPIDS is the last collection and is converted the same way as
      ' ALTERNATELOOKUPIDS, but stored under its own key.
      o = SPOUSE_ALTERNATELOOKUPIDS
      If o IsNot Nothing AndAlso
         o IsNot DBNull.Value Then
        Dim alist As New List(Of DataFormItem)
        Dim di As DataFormItem
        For Each i As SPOUSE_ALTERNATELOOKUPIDS_DATAITEM In o
          di = i.BuildDataFormItemForSave
          alist.Add(di)
        Next
        o = alist.ToArray
      End If
      dfi.SetValueIfNotNull("SPOUSE_ALTERNATELOOKUPIDS", o)
      ' The returned item is newly built on every call and does not share child items with any
      ' earlier result.
      Return dfi
    End Function

    ''' <summary>
    ''' The override used by the base type and by the XML-text constructor path. It delegates to
    ''' SetValues with no Nothing guard, unlike the DataFormItem constructor.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
      SetValues(dataFormItem)
    End Sub

#End Region

#Region " Subclasses "

    ''' <summary>
    ''' One alternate lookup ID row. Its SetValues and BuildDataFormItemForSave mirror each other
    ''' field for field, and the parent calls them once per array element.
    ''' </summary>
    Public NotInheritable Class ALTERNATELOOKUPIDS_DATAITEM

      Public Property ALTERNATELOOKUPIDTYPECODEID As Guid?
      Public Property ALTERNATELOOKUPID As String
      ''' <summary>
      ''' Read and written like the other two members. Nothing else in this class uses
      ''' ORIGINALALTERNATELOOKUPID.
      ''' </summary>
      Public Property ORIGINALALTERNATELOOKUPID As Guid?

      ''' <summary>
      ''' Fills the row from one child item. Missing keys leave their members at Nothing, because
      ''' this runs on a freshly constructed row.
      ''' </summary>
      Friend Sub SetValues(dfi As DataFormItem)
        Dim o As Object = Nothing
        Dim dffv As DataFormFieldValue = Nothing
        Dim strValue As String = Nothing
        Dim g As Guid = Nothing
        If dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPIDTYPECODEID", g) Then
          ALTERNATELOOKUPIDTYPECODEID = g
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPID", strValue) Then
          ALTERNATELOOKUPID = strValue
        End If
        g = Nothing
        If dfi.TryGetValueForPropertyAssignment("ORIGINALALTERNATELOOKUPID", g) Then
          ORIGINALALTERNATELOOKUPID = g
        End If
        Dim dt As DateTime? = Nothing
      End Sub

      ''' <summary>
      ''' Writes the three members under the keys SetValues reads, so a row survives load then save
      ''' with the same values.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As DataFormItem
        Dim dfi As New DataFormItem
        Dim o As Object = Nothing
        o = ALTERNATELOOKUPIDTYPECODEID
        dfi.SetValueIfNotNull("ALTERNATELOOKUPIDTYPECODEID", o)
        o = ALTERNATELOOKUPID
        dfi.SetValueIfNotNull("ALTERNATELOOKUPID", o)
        o = ORIGINALALTERNATELOOKUPID
        dfi.SetValueIfNotNull("ORIGINALALTERNATELOOKUPID", o)
        Return dfi
      End Function

    End Class

    ''' <summary>
    ''' A row holding a single security attribute reference.
    ''' </summary>
    Public NotInheritable Class SECURITYATTRIBUTES_DATAITEM

      Public Property CONSTIT_SECURITY_ATTRIBUTEID As Guid?

      ''' <summary>
      ''' Only the Guid key is read. An absent key leaves CONSTIT_SECURITY_ATTRIBUTEID as Nothing
      ''' for this row.
      ''' </summary>
      Friend Sub SetValues(dfi As DataFormItem)
        Dim o As Object = Nothing
        Dim dffv As DataFormFieldValue = Nothing
        Dim g As Guid = Nothing
        If dfi.TryGetValueForPropertyAssignment("CONSTIT_SECURITY_ATTRIBUTEID", g) Then
          CONSTIT_SECURITY_ATTRIBUTEID = g
        End If
      End Sub

      Friend Function BuildDataFormItemForSave() As DataFormItem
        Dim dfi As New DataFormItem
        Dim o As Object = Nothing
        o = CONSTIT_SECURITY_ATTRIBUTEID
        dfi.SetValueIfNotNull("CONSTIT_SECURITY_ATTRIBUTEID", o)
        Return dfi
      End Function

    End Class

    ''' <summary>
    ''' An interest row: a code reference plus free text.
    ''' </summary>
    Public NotInheritable Class INTERESTS_DATAITEM

      Public Property CONSTITUENTINTERESTCODEID As Guid?
      Public Property NOTE As String

      ''' <summary>
      ''' The code is read as a Guid and the note as text. Either may be absent without affecting
      ''' the other.
      ''' </summary>
      Friend Sub SetValues(dfi As DataFormItem)
        Dim o As Object = Nothing
        Dim dffv As DataFormFieldValue = Nothing
        Dim strValue As String = Nothing
        Dim g As Guid = Nothing
        If dfi.TryGetValueForPropertyAssignment("CONSTITUENTINTERESTCODEID", g) Then
          CONSTITUENTINTERESTCODEID = g
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("NOTE", strValue) Then
          NOTE = strValue
        End If
        Dim dt As DateTime? = Nothing
      End Sub

      Friend Function BuildDataFormItemForSave() As DataFormItem
        Dim dfi As New DataFormItem
        Dim o As Object = Nothing
        o = CONSTITUENTINTERESTCODEID
        dfi.SetValueIfNotNull("CONSTITUENTINTERESTCODEID", o)
        o = NOTE
        dfi.SetValueIfNotNull("NOTE", o)
        Return dfi
      End Function

    End Class

    ''' <summary>
    ''' An address row with many optional members. Most are nullable, but ENDDATE and STARTDATE are
    ''' MonthDay values and are written through ToStorageString.
    ''' </summary>
    Public NotInheritable Class ADDRESSES_DATAITEM

      Public Property ID As Guid?
      Public Property ADDRESSID As Guid?
      Public Property UPDATEHOUSEHOLD As Boolean?
      Public Property ADDRESSBLOCK As String
      Public Property ENDDATE As MonthDay
      ''' <summary>
      ''' The brackets only escape the identifier in Visual Basic code; the key string used in
      ''' SetValues and on save is the plain name.
      ''' </summary>
      Public Property [STARTDATE] As MonthDay
      Public Property HISTORICALSTARTDATE As DateTime?
      Public Property HISTORICALENDDATE As DateTime?
      Public Property ADDRESSTYPECODEID As Guid?
      Public Property CART As String
      ''' <summary>
      ''' Parsed from text with DataListStringValueToInt when it arrives as a string, like SEQUENCE
      ''' below.
      ''' </summary>
      Public Property CERTIFICATIONDATA As Integer?
      Public Property CITY As String
      Public Property CONGRESSIONALDISTRICTCODEID As Guid?
      Public Property COUNTRYID As Guid?
      Public Property COUNTYCODEID As Guid?
      Public Property DONOTMAIL As Boolean?
      Public Property DONOTMAILREASONCODEID As Guid?
      Public Property DPC As String
      Public Property INFOSOURCECODEID As Guid?
      Public Property [ISPRIMARY] As Boolean?
      Public Property LASTVALIDATIONATTEMPTDATE As DateTime?
      Public Property LOCALPRECINCTCODEID As Guid?
      Public Property LOT As String
      Public Property OMITFROMVALIDATION As Boolean?
      Public Property REGIONCODEID As Guid?
      Public Property STATEID As Guid?
      Public Property STATEHOUSEDISTRICTCODEID As Guid?
      Public Property STATESENATEDISTRICTCODEID As Guid?
      Public Property VALIDATIONMESSAGE As String
      Public Property [POSTCODE] As String
      Public Property [SEQUENCE] As Integer?
      Public Property INFOSOURCECOMMENTS As String

      ''' <summary>
      ''' Fills an address row from one child item. Month-day and integer members take the raw-value
      ''' path so text can be parsed. Other members use TryGetValueForPropertyAssignment with reset
      ''' typed locals.
      ''' </summary>
      Friend Sub SetValues(dfi As DataFormItem)
        Dim o As Object = Nothing
        Dim dffv As DataFormFieldValue = Nothing
        Dim strValue As String = Nothing
        Dim g As Guid = Nothing
        If dfi.TryGetValueForPropertyAssignment("ID", g) Then
          ID = g
        End If
        g = Nothing
        If dfi.TryGetValueForPropertyAssignment("ADDRESSID", g) Then
          ADDRESSID = g
        End If
        Dim b As Boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("UPDATEHOUSEHOLD", b) Then
          UPDATEHOUSEHOLD = b
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("ADDRESSBLOCK", strValue) Then
          ADDRESSBLOCK = strValue
        End If
        o = Nothing
        dffv = Nothing
        ' Month-day values arriving as text are parsed by DataListStringValueToMonthDay. Typed
        ' values are converted directly, and Nothing or DBNull leaves ENDDATE as it was.
        If dfi.TryGetValue("ENDDATE", dffv) Then
          If dffv IsNot Nothing Then
            o = dffv.Value
            If ((o IsNot Nothing) AndAlso (o IsNot DBNull.Value)) Then
              If TypeOf (o) Is String Then
                ENDDATE = DataListUtility.DataListStringValueToMonthDay(o)
              Else
                ENDDATE = o
              End If
            End If
          End If
        End If
        o = Nothing
        dffv = Nothing
        If dfi.TryGetValue("STARTDATE", dffv) Then
          If dffv IsNot Nothing Then
            o = dffv.Value
            If ((o IsNot Nothing) AndAlso (o IsNot DBNull.Value)) Then
              If TypeOf (o) Is String Then
                [STARTDATE] = DataListUtility.DataListStringValueToMonthDay(o)
              Else
                [STARTDATE] = o
              End If
            End If
          End If
        End If
        ' The historical dates are read into a DateTime? local passed directly to
        ' TryGetValueForPropertyAssignment, with no string parsing.
        Dim dtv As DateTime? = Nothing
        If dfi.TryGetValueForPropertyAssignment("HISTORICALSTARTDATE", dtv) Then
          HISTORICALSTARTDATE = dtv
        End If
        If dfi.TryGetValueForPropertyAssignment("HISTORICALENDDATE", dtv) Then
          HISTORICALENDDATE = dtv
        End If
        g = Nothing
        If dfi.TryGetValueForPropertyAssignment("ADDRESSTYPECODEID", g) Then
          ADDRESSTYPECODEID = g
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("CART", strValue) Then
          CART = strValue
        End If
        o = Nothing
        dffv = Nothing
        Dim i32 As Integer? = Nothing
        ' Same integer handling as the parent's counts: text is parsed, any other value is
        ' converted, and missing or DBNull values are skipped.
        If dfi.TryGetValue("CERTIFICATIONDATA", dffv) Then
          If dffv IsNot Nothing Then
            o = dffv.Value
            If ((o IsNot Nothing) AndAlso (o IsNot DBNull.Value)) Then
              If TypeOf (o) Is String Then
                CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(o)
              Else
                CERTIFICATIONDATA = o
              End If
            End If
          End If
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("CITY", strValue) Then
          CITY = strValue
        End If
        g = Nothing
        If dfi.TryGetValueForPropertyAssignment("CONGRESSIONALDISTRICTCODEID", g) Then
          CONGRESSIONALDISTRICTCODEID = g
        End If
        g = Nothing
        If dfi.TryGetValueForPropertyAssignment("COUNTRYID", g) Then
          COUNTRYID = g
        End If
        g = Nothing
        If dfi.TryGetValueForPropertyAssignment("COUNTYCODEID", g) Then
          COUNTYCODEID = g
        End If
        b = Nothing
        If dfi.TryGetValueForPropertyAssignment("DONOTMAIL", b) Then
          DONOTMAIL = b
        End If
        g = Nothing
        If dfi.TryGetValueForPropertyAssignment("DONOTMAILREASONCODEID", g) Then
          DONOTMAILREASONCODEID = g
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("DPC", strValue) Then
          DPC = strValue
        End If
        g = Nothing
        If dfi.TryGetValueForPropertyAssignment("INFOSOURCECODEID", g) Then
          INFOSOURCECODEID = g
        End If
        b = Nothing
        ' ISPRIMARY is stored per row. Nothing here checks how many rows in the array are marked
        ' primary.
        If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", b) Then
          [ISPRIMARY] = b
        End If
        dtv = Nothing
        If dfi.TryGetValueForPropertyAssignment("LASTVALIDATIONATTEMPTDATE", dtv) Then
          LASTVALIDATIONATTEMPTDATE = dtv
        End If
        g = Nothing
        If dfi.TryGetValueForPropertyAssignment("LOCALPRECINCTCODEID", g) Then
          LOCALPRECINCTCODEID = g
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("LOT", strValue) Then
          LOT = strValue
        End If
        b = Nothing
        If dfi.TryGetValueForPropertyAssignment("OMITFROMVALIDATION", b) Then
          OMITFROMVALIDATION = b
        End If
        g = Nothing
        If dfi.TryGetValueForPropertyAssignment("REGIONCODEID", g) Then
          REGIONCODEID = g
        End If
        g = Nothing
        If dfi.TryGetValueForPropertyAssignment("STATEID", g) Then
          STATEID = g
        End If
        g = Nothing
        If dfi.TryGetValueForPropertyAssignment("STATEHOUSEDISTRICTCODEID", g) Then
          STATEHOUSEDISTRICTCODEID = g
        End If
        g = Nothing
        If dfi.TryGetValueForPropertyAssignment("STATESENATEDISTRICTCODEID", g) Then
          STATESENATEDISTRICTCODEID = g
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("VALIDATIONMESSAGE", strValue) Then
          VALIDATIONMESSAGE = strValue
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("POSTCODE", strValue) Then
          [POSTCODE] = strValue
        End If
        o = Nothing
        dffv = Nothing
        ' SEQUENCE is parsed like CERTIFICATIONDATA. The array order is set by the incoming Items
        ' and SEQUENCE is only carried along, never used to sort.
        If dfi.TryGetValue("SEQUENCE", dffv) Then
          If dffv IsNot Nothing Then
            o = dffv.Value
            If ((o IsNot Nothing) AndAlso (o IsNot DBNull.Value)) Then
              If TypeOf (o) Is String Then
                [SEQUENCE] = DataListUtility.DataListStringValueToInt(o)
              Else
                [SEQUENCE] = o
              End If
            End If
          End If
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("INFOSOURCECOMMENTS", strValue) Then
          INFOSOURCECOMMENTS = strValue
        End If
      End Sub

      ''' <summary>
      ''' Writes the address row back with the same keys SetValues reads, converting the two
      ''' MonthDay members to storage text first.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As DataFormItem
        Dim dfi As New DataFormItem
        Dim o As Object = Nothing
        o = ID
        dfi.SetValueIfNotNull("ID", o)
        o = ADDRESSID
        dfi.SetValueIfNotNull("ADDRESSID", o)
        o = UPDATEHOUSEHOLD
        dfi.SetValueIfNotNull("UPDATEHOUSEHOLD", o)
        o = ADDRESSBLOCK
        dfi.SetValueIfNotNull("ADDRESSBLOCK", o)
        ' ENDDATE and STARTDATE call ToStorageString unconditionally, so a row that never loaded
        ' them writes the text for their default value.
        o = ENDDATE.ToStorageString
        dfi.SetValueIfNotNull("ENDDATE", o)
        o = [STARTDATE].ToStorageString
        dfi.SetValueIfNotNull("STARTDATE", o)
        o = HISTORICALSTARTDATE
        dfi.SetValueIfNotNull("HISTORICALSTARTDATE", o)
        o = HISTORICALENDDATE
        dfi.SetValueIfNotNull("HISTORICALENDDATE", o)
        o = ADDRESSTYPECODEID
        dfi.SetValueIfNotNull("ADDRESSTYPECODEID", o)
        o = CART
        dfi.SetValueIfNotNull("CART", o)
        o = CERTIFICATIONDATA
        dfi.SetValueIfNotNull("CERTIFICATIONDATA", o)
        o = CITY
        dfi.SetValueIfNotNull("CITY", o)
        o = CONGRESSIONALDISTRICTCODEID
        dfi.SetValueIfNotNull("CONGRESSIONALDISTRICTCODEID", o)
        o = COUNTRYID
        dfi.SetValueIfNotNull("COUNTRYID", o)
        o = COUNTYCODEID
        dfi.SetValueIfNotNull("COUNTYCODEID", o)
        o = DONOTMAIL
        dfi.SetValueIfNotNull("DONOTMAIL", o)
        o = DONOTMAILREASONCODEID
        dfi.SetValueIfNotNull("DONOTMAILREASONCODEID", o)
        o = DPC
        dfi.SetValueIfNotNull("DPC", o)
        o = INFOSOURCECODEID
        dfi.SetValueIfNotNull("INFOSOURCECODEID", o)
        o = ISPRIMARY
        dfi.SetValueIfNotNull("ISPRIMARY", o)
        o = LASTVALIDATIONATTEMPTDATE
        dfi.SetValueIfNotNull("LASTVALIDATIONATTEMPTDATE", o)
        o = LOCALPRECINCTCODEID
        dfi.SetValueIfNotNull("LOCALPRECINCTCODEID", o)
        o = LOT
        dfi.SetValueIfNotNull("LOT", o)
        o = OMITFROMVALIDATION
        dfi.SetValueIfNotNull("OMITFROMVALIDATION", o)
        o = REGIONCODEID
        dfi.SetValueIfNotNull("REGIONCODEID", o)
        o = STATEID
        dfi.SetValueIfNotNull("STATEID", o)
        o = STATEHOUSEDISTRICTCODEID
        dfi.SetValueIfNotNull("STATEHOUSEDISTRICTCODEID", o)
        o = STATESENATEDISTRICTCODEID
        dfi.SetValueIfNotNull("STATESENATEDISTRICTCODEID", o)
        o = VALIDATIONMESSAGE
        dfi.SetValueIfNotNull("VALIDATIONMESSAGE", o)
        o = [POSTCODE]
        dfi.SetValueIfNotNull("POSTCODE", o)
        o = [SEQUENCE]
        dfi.SetValueIfNotNull("SEQUENCE", o)
        o = INFOSOURCECOMMENTS
        dfi.SetValueIfNotNull("INFOSOURCECOMMENTS", o)
        Return dfi
      End Function

    End Class

    ''' <summary>
    ''' A phone row. It combines month-day season bounds, hour-minute time bounds and nullable
    ''' calendar dates, each with its own conversion.
    ''' </summary>
    Public NotInheritable Class PHONES_DATAITEM

      Public Property UPDATEHOUSEHOLD As Boolean?
      Public Property PHONETYPECODEID As Guid?
      Public Property [NUMBER] As String
      Public Property COUNTRYID As Guid?
      Public Property [ISPRIMARY] As Boolean?
      ''' <summary>
      ''' Starts from the MonthDay converted from the string "0000" rather than the type default. A
      ''' new row that never loads this key saves ToStorageString of that value.
      ''' </summary>
      Public Property SEASONALSTARTDATE As MonthDay = "0000"
      Public Property SEASONALENDDATE As MonthDay = "0000"
      Public Property DONOTCALL As Boolean?
      Public Property [SEQUENCE] As Integer?
      ''' <summary>
      ''' Time-of-day bounds, parsed from text with DataListStringValueToHourMinute and written
      ''' through ToStorageString.
      ''' </summary>
      Public Property STARTTIME As HourMinute
      Public Property ENDTIME As HourMinute
      Public Property STARTDATE As DateTime?
      Public Property ENDDATE As DateTime?

      ''' <summary>
      ''' Fills a phone row from one child item. A missing season key leaves the "0000" initial
      ''' value in place, not an empty value.
      ''' </summary>
      Friend Sub SetValues(dfi As DataFormItem)
        Dim o As Object = Nothing
        Dim dffv As DataFormFieldValue = Nothing
        Dim strValue As String = Nothing
        Dim b As Boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("UPDATEHOUSEHOLD", b) Then
          UPDATEHOUSEHOLD = b
        End If
        Dim g As Guid = Nothing
        If dfi.TryGetValueForPropertyAssignment("PHONETYPECODEID", g) Then
          PHONETYPECODEID = g
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("NUMBER", strValue) Then
          [NUMBER] = strValue
        End If
        g = Nothing
        If dfi.TryGetValueForPropertyAssignment("COUNTRYID", g) Then
          COUNTRYID = g
        End If
        b = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", b) Then
          [ISPRIMARY] = b
        End If
        o = Nothing
        dffv = Nothing
        ' Season dates use the same MonthDay text parsing as the address dates. Nothing or DBNull
        ' keeps the initializer value.
        If dfi.TryGetValue("SEASONALSTARTDATE", dffv) Then
          If dffv IsNot Nothing Then
            o = dffv.Value
            If ((o IsNot Nothing) AndAlso (o IsNot DBNull.Value)) Then
              If TypeOf (o) Is String Then
                SEASONALSTARTDATE = DataListUtility.DataListStringValueToMonthDay(o)
              Else
                SEASONALSTARTDATE = o
              End If
            End If
          End If
        End If
        o = Nothing
        dffv = Nothing
        If dfi.TryGetValue("SEASONALENDDATE", dffv) Then
          If dffv IsNot Nothing Then
            o = dffv.Value
            If ((o IsNot Nothing) AndAlso (o IsNot DBNull.Value)) Then
              If TypeOf (o) Is String Then
                SEASONALENDDATE = DataListUtility.DataListStringValueToMonthDay(o)
              Else
                SEASONALENDDATE = o
              End If
            End If
          End If
        End If
        b = Nothing
        If dfi.TryGetValueForPropertyAssignment("DONOTCALL", b) Then
          DONOTCALL = b
        End If
        o = Nothing
        dffv = Nothing
        Dim i32 As Integer? = Nothing
        ' The sequence is parsed like the address sequence and does not reorder the array.
        If dfi.TryGetValue("SEQUENCE", dffv) Then
          If dffv IsNot Nothing Then
            o = dffv.Value
            If ((o IsNot Nothing) AndAlso (o IsNot DBNull.Value)) Then
              If TypeOf (o) Is String Then
                [SEQUENCE] = DataListUtility.DataListStringValueToInt(o)
              Else
                [SEQUENCE] = o
              End If
            End If
          End If
        End If
        o = Nothing
        dffv = Nothing
        Dim hm As HourMinute = Nothing
        ' Text is parsed by DataListStringValueToHourMinute; other values are converted directly;
        ' Nothing or DBNull leaves STARTTIME unchanged.
        If dfi.TryGetValue("STARTTIME", dffv) Then
          If dffv IsNot Nothing Then
            o = dffv.Value
            If ((o IsNot Nothing) AndAlso (o IsNot DBNull.Value)) Then
              If TypeOf (o) Is String Then
                STARTTIME = DataListUtility.DataListStringValueToHourMinute(o)
              Else
                STARTTIME = o
              End If
            End If
          End If
        End If
        o = Nothing
        dffv = Nothing
        If dfi.TryGetValue("ENDTIME", dffv) Then
          If dffv IsNot Nothing Then
            o = dffv.Value
            If ((o IsNot Nothing) AndAlso (o IsNot DBNull.Value)) Then
              If TypeOf (o) Is String Then
                ENDTIME = DataListUtility.DataListStringValueToHourMinute(o)
              Else
                ENDTIME = o
              End If
            End If
          End If
        End If
        Dim dt As DateTime? = Nothing
        ' STARTDATE and ENDDATE are plain nullable dates read straight into a DateTime? local,
        ' separate from the seasonal month-day pair.
        If dfi.TryGetValueForPropertyAssignment("STARTDATE", dt) Then
          STARTDATE = dt
        End If
        If dfi.TryGetValueForPropertyAssignment("ENDDATE", dt) Then
          ENDDATE = dt
        End If
      End Sub

      ''' <summary>
      ''' Writes the phone row. Season and time members become storage text, while the remaining
      ''' members are boxed as they are.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As DataFormItem
        Dim dfi As New DataFormItem
        Dim o As Object = Nothing
        o = UPDATEHOUSEHOLD
        dfi.SetValueIfNotNull("UPDATEHOUSEHOLD", o)
        o = PHONETYPECODEID
        dfi.SetValueIfNotNull("PHONETYPECODEID", o)
        o = [NUMBER]
        dfi.SetValueIfNotNull("NUMBER", o)
        o = COUNTRYID
        dfi.SetValueIfNotNull("COUNTRYID", o)
        o = [ISPRIMARY]
        dfi.SetValueIfNotNull("ISPRIMARY", o)
        o = SEASONALSTARTDATE.ToStorageString
        dfi.SetValueIfNotNull("SEASONALSTARTDATE", o)
        o = SEASONALENDDATE.ToStorageString
        dfi.SetValueIfNotNull("SEASONALENDDATE", o)
        o = DONOTCALL
        dfi.SetValueIfNotNull("DONOTCALL", o)
        o = [SEQUENCE]
        dfi.SetValueIfNotNull("SEQUENCE", o)
        ' STARTTIME and ENDTIME are converted unconditionally, so an unloaded time writes the
        ' storage text for its default value.
        o = STARTTIME.ToStorageString
        dfi.SetValueIfNotNull("STARTTIME", o)
        o = ENDTIME.ToStorageString
        dfi.SetValueIfNotNull("ENDTIME", o)
        o = STARTDATE
        dfi.SetValueIfNotNull("STARTDATE", o)
        o = ENDDATE
        dfi.SetValueIfNotNull("ENDDATE", o)
        Return dfi
      End Function

    End Class

    ''' <summary>
    ''' An email row with type, address, flags, sequence and a date range.
    ''' </summary>
    Public NotInheritable Class EMAILADDRESSES_DATAITEM

      Public Property UPDATEHOUSEHOLD As Boolean?
      Public Property EMAILADDRESSTYPECODEID As Guid?
      Public Property EMAILADDRESS As String
      Public Property [ISPRIMARY] As Boolean?
      Public Property DONOTEMAIL As Boolean?
      Public Property [SEQUENCE] As Integer?
      Public Property STARTDATE As DateTime?
      Public Property ENDDATE As DateTime?

      ''' <summary>
      ''' Fills an email row using the same key-by-key pattern. Only SEQUENCE takes the raw-value
      ''' path, so that text can be parsed.
      ''' </summary>
      Friend Sub SetValues(dfi As DataFormItem)
        Dim o As Object = Nothing
        Dim dffv As DataFormFieldValue = Nothing
        Dim strValue As String = Nothing
        Dim b As Boolean = Nothing
        If dfi.TryGetValueForPropertyAssignment("UPDATEHOUSEHOLD", b) Then
          UPDATEHOUSEHOLD = b
        End If
        Dim g As Guid = Nothing
        If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSTYPECODEID", g) Then
          EMAILADDRESSTYPECODEID = g
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS", strValue) Then
          EMAILADDRESS = strValue
        End If
        b = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", b) Then
          [ISPRIMARY] = b
        End If
        b = Nothing
        If dfi.TryGetValueForPropertyAssignment("DONOTEMAIL", b) Then
          DONOTEMAIL = b
        End If
        o = Nothing
        dffv = Nothing
        Dim i32 As Integer? = Nothing
        ' Text sequences go through DataListStringValueToInt; boxed numbers are converted
        ' directly.
        If dfi.TryGetValue("SEQUENCE", dffv) Then
          If dffv IsNot Nothing Then
            o = dffv.Value
            If ((o IsNot Nothing) AndAlso (o IsNot DBNull.Value)) Then
              If TypeOf (o) Is String Then
                [SEQUENCE] = DataListUtility.DataListStringValueToInt(o)
              Else
                [SEQUENCE] = o
              End If
            End If
          End If
        End If
        Dim dt As DateTime? = Nothing
        If dfi.TryGetValueForPropertyAssignment("STARTDATE", dt) Then
          STARTDATE = dt
        End If
        If dfi.TryGetValueForPropertyAssignment("ENDDATE", dt) Then
          ENDDATE = dt
        End If
      End Sub

      ''' <summary>
      ''' Writes the email row under the same keys SetValues reads. Every member is nullable, so
      ''' unset ones are passed as Nothing.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As DataFormItem
        Dim dfi As New DataFormItem
        Dim o As Object = Nothing
        o = UPDATEHOUSEHOLD
        dfi.SetValueIfNotNull("UPDATEHOUSEHOLD", o)
        o = EMAILADDRESSTYPECODEID
        dfi.SetValueIfNotNull("EMAILADDRESSTYPECODEID", o)
        o = EMAILADDRESS
        dfi.SetValueIfNotNull("EMAILADDRESS", o)
        o = [ISPRIMARY]
        dfi.SetValueIfNotNull("ISPRIMARY", o)
        o = DONOTEMAIL
        dfi.SetValueIfNotNull("DONOTEMAIL", o)
        o = [SEQUENCE]
        dfi.SetValueIfNotNull("SEQUENCE", o)
        o = STARTDATE
        dfi.SetValueIfNotNull("STARTDATE", o)
        o = ENDDATE
        dfi.SetValueIfNotNull("ENDDATE", o)
        Return dfi
      End Function

    End Class

    ''' <summary>
    ''' A constituency row: a code reference plus an optional date range.
    ''' </summary>
    Public NotInheritable Class CONSTITUENCIES_DATAITEM

      Public Property CONSTITUENCYCODEID As Guid?
      Public Property [DATEFROM] As DateTime?
      Public Property [DATETO] As DateTime?

      ''' <summary>
      ''' The code is read as a Guid. The two dates are read into a DateTime? local with no text
      ''' parsing.
      ''' </summary>
      Friend Sub SetValues(dfi As DataFormItem)
        Dim o As Object = Nothing
        Dim dffv As DataFormFieldValue = Nothing
        Dim g As Guid = Nothing
        If dfi.TryGetValueForPropertyAssignment("CONSTITUENCYCODEID", g) Then
          CONSTITUENCYCODEID = g
        End If
        Dim dt As DateTime? = Nothing
        If dfi.TryGetValueForPropertyAssignment("DATEFROM", dt) Then
          [DATEFROM] = dt
        End If
        If dfi.TryGetValueForPropertyAssignment("DATETO", dt) Then
          [DATETO] = dt
        End If
      End Sub

      ''' <summary>
      ''' Writes the code and both dates, boxed as they are, under the keys SetValues reads.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As DataFormItem
        Dim dfi As New DataFormItem
        Dim o As Object = Nothing
        o = CONSTITUENCYCODEID
        dfi.SetValueIfNotNull("CONSTITUENCYCODEID", o)
        o = [DATEFROM]
        dfi.SetValueIfNotNull("DATEFROM", o)
        o = [DATETO]
        dfi.SetValueIfNotNull("DATETO", o)
        Return dfi
      End Function

    End Class

    ''' <summary>
    ''' A site row holding only SITEID.
    ''' </summary>
    Public NotInheritable Class CONSTITUENT_SITES_DATAITEM

      Public Property [SITEID] As Guid?

      ''' <summary>
      ''' An absent SITEID key leaves the row's SITEID as Nothing, and the row is still added to the
      ''' parent array.
      ''' </summary>
      Friend Sub SetValues(dfi As DataFormItem)
        Dim o As Object = Nothing
        Dim dffv As DataFormFieldValue = Nothing
        Dim g As Guid = Nothing
        If dfi.TryGetValueForPropertyAssignment("SITEID", g) Then
          [SITEID] = g
        End If
      End Sub

      ''' <summary>
      ''' Writes the single SITEID value back under its key.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As DataFormItem
        Dim dfi As New DataFormItem
        Dim o As Object = Nothing
        o = [SITEID]
        dfi.SetValueIfNotNull("SITEID", o)
        Return dfi
      End Function

    End Class

    ''' <summary>
    ''' The spouse's alternate lookup ID row. It has the same members and key names as
    ''' ALTERNATELOOKUPIDS_DATAITEM but is a separate type, so the two arrays cannot be mixed.
    ''' </summary>
    Public NotInheritable Class SPOUSE_ALTERNATELOOKUPIDS_DATAITEM

      Public Property ALTERNATELOOKUPIDTYPECODEID As Guid?
      Public Property ALTERNATELOOKUPID As String
      Public Property ORIGINALALTERNATELOOKUPID As Guid?

      ''' <summary>
      ''' Reads the same three keys as the constituent's alternate lookup rows, from a child of the
      ''' SPOUSE_ALTERNATELOOKUPIDS collection.
      ''' </summary>
      Friend Sub SetValues(dfi As DataFormItem)
        Dim o As Object = Nothing
        Dim dffv As DataFormFieldValue = Nothing
        Dim strValue As String = Nothing
        Dim g As Guid = Nothing
        If dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPIDTYPECODEID", g) Then
          ALTERNATELOOKUPIDTYPECODEID = g
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPID", strValue) Then
          ALTERNATELOOKUPID = strValue
        End If
        g = Nothing
        If dfi.TryGetValueForPropertyAssignment("ORIGINALALTERNATELOOKUPID", g) Then
          ORIGINALALTERNATELOOKUPID = g
        End If
        Dim dt As DateTime? = Nothing
      End Sub

      ''' <summary>
      ''' Writes the three members back under the keys SetValues reads.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As DataFormItem
        Dim dfi As New DataFormItem
        Dim o As Object = Nothing
        o = ALTERNATELOOKUPIDTYPECODEID
        dfi.SetValueIfNotNull("ALTERNATELOOKUPIDTYPECODEID", o)
        o = ALTERNATELOOKUPID
        dfi.SetValueIfNotNull("ALTERNATELOOKUPID", o)
        o = ORIGINALALTERNATELOOKUPID
        dfi.SetValueIfNotNull("ORIGINALALTERNATELOOKUPID", o)
        Return dfi
      End Function

    End Class

#End Region

#Region " Enums "

    ''' <summary>
    ''' No explicit values are given, so members count from 0 in order: Individual 0, Organization
    ''' 1, Household 2, Constituent_Group 3. SetValues depends on this order when it converts the
    ''' stored byte.
    ''' </summary>
    Public Enum CONSTITUENTTYPECODEVALUES

      Individual
      Organization
      Household
      Constituent_Group

    End Enum

    ''' <summary>
    ''' Members count from 0 in order, and Unknown is 0. An unloaded GENDERCODE is therefore saved
    ''' as Unknown.
    ''' </summary>
    Public Enum GENDERCODEVALUES

      Unknown
      Male
      Female

    End Enum

    ''' <summary>
    ''' A separate enum with the same three members and positions as GENDERCODEVALUES. A byte such
    ''' as 1 maps to Male in either one, but the two types cannot be assigned to each other without
    ''' conversion.
    ''' </summary>
    Public Enum SPOUSE_GENDERCODEVALUES

      Unknown
      Male
      Female

    End Enum

#End Region

  End Class

End Namespace
