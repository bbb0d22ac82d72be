Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace EditForms.ConstituentBatchRow

''' <summary>
''' The class used to send and receive data on the Batch Constituent Row Edit Form data form.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentBatchRowEditForm8Data
    Inherits EditFormData

    ''' <summary>
    ''' Used to instantiate an instance of this class for insert scenarios.
    ''' </summary>
    Public Sub New()
        ' Passes Nothing as the record ID. The object starts with every property at its type
        ' default and refers to no existing record.
        MyBase.New(Nothing)
    End Sub

    ''' <summary>
    ''' Used internally to instantiate an instance of this class with all fields populated with the contents of the data form item contained within the response object. To be used for update scenarios.
    ''' </summary>
    ''' <param name="reply">The result of the web service call.</param>
    ''' <param name="request">The result that was originally passed to ClientProxy.Load().</param>
    Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
        ' request is dereferenced for RecordID before reply is checked, so request must not be
        ' Nothing. A Nothing reply, or a reply with no DataFormItem, gives an object that carries
        ' the record ID with every field at its default.
        MyBase.New(request.RecordID)
        ' AndAlso short-circuits, so reply.DataFormItem is read only after reply is known to be
        ' non-Nothing. With a plain And, a Nothing reply would throw NullReferenceException here
        ' instead of giving an empty object.
        If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
            ' SetValues calls methods on its argument at the first lookup and has no null check of
            ' its own. This call is therefore reached only with an item already tested above.
            ' Every key the item lacks leaves the matching property at the default the constructor
            ' gave it.
            Me.SetValues(reply.DataFormItem)
        End If
    End Sub

    ''' <summary>
    ''' Used internally to instantiate an instance of this class with all fields populated with the contents of the data form item contained within the response object. To be used for update scenarios.
    ''' </summary>
    ''' <param name="dfi">The data form item returned from the web service to be used in conjunction with one of the web methods.</param>
    Public Sub New(ByVal dfi As DataFormItem)
        ' A Nothing dfi is accepted and gives an empty instance with no record ID passed to the
        ' base.
        MyBase.New()
        ' This is the same guard as in the load constructor. Skipping the call is what lets a
        ' Nothing dfi produce an empty instance instead of an exception inside SetValues.
        If dfi IsNot Nothing Then
            Me.SetValues(dfi)
        End If
    End Sub

    ''' <summary>
    ''' Used internally to instantiate an instance of this class with all fields populated with the contents of the data form item contained within the response object. To be used for update scenarios.
    ''' </summary>
    ''' <param name="dataFormItemXml">The data form item returned from the web service to be used in conjunction with one of the web methods.</param>
    Public Sub New(ByVal dataFormItemXml As String)
        ' This class has no String overload of SetValuesFromDataFormItem, so this call resolves to
        ' the one inherited from EditFormData. Only the DataFormItem overload is overridden below.
        MyBase.New()
        ' Unlike the DataFormItem constructor, this one does no Nothing check on dataFormItemXml.
        ' How a Nothing, empty or malformed string is handled depends wholly on the inherited
        ' method.
        Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub


#Region "Generated Properties"
    ''' <summary>
    ''' This property is not nullable, so it always holds a value. Before any load it is Individual
    ''' (0).
    ''' </summary>
    Public Property [ISORGANIZATION] As ISORGANIZATIONVALUES
    ''' <summary>
    ''' Every property here is auto-implemented, so the setters do no validation. Any value,
    ''' including Nothing or an enum number with no named member, can be assigned directly. Only
    ''' SetValues and BuildDataFormItemForSave tie the properties to keys. String properties such as
    ''' KEYNAME start as Nothing.
    ''' </summary>
    Public Property [KEYNAME] As String
    Public Property [FIRSTNAME] As String
    Public Property [MIDDLENAME] As String
    Public Property [MAIDENNAME] As String
    Public Property [NICKNAME] As String
    ''' <summary>
    ''' Code IDs are Nullable(Of Guid). When SetValues finds the key, it assigns the non-nullable
    ''' Guid it read, so the property gains a value even if that Guid is Guid.Empty. For example, a
    ''' successful lookup that yields Guid.Empty leaves TITLECODEID.HasValue True, while an absent
    ''' key leaves HasValue False.
    ''' </summary>
    Public Property [TITLECODEID] As Global.System.Nullable(Of Global.System.Guid)
    Public Property [SUFFIXCODEID] As Global.System.Nullable(Of Global.System.Guid)
    ''' <summary>
    ''' FuzzyDate is not wrapped in Nullable. BuildDataFormItemForSave calls ToStorageString on
    ''' BIRTHDATE with no check for an unset value, so whatever the property holds at save time is
    ''' converted and sent.
    ''' </summary>
    Public Property [BIRTHDATE] As FuzzyDate
    ''' <summary>
    ''' The byte read for this key is cast by declaration order of GENDERCODEVALUES. For example, a
    ''' byte of 1 gives Male and a byte of 2 gives Female.
    ''' </summary>
    Public Property [GENDERCODE] As GENDERCODEVALUES
    Public Property [WEBADDRESS] As String
    Public Property [INDUSTRYCODEID] As Global.System.Nullable(Of Global.System.Guid)
    Public Property [PARENTCORPID] As Global.System.Nullable(Of Global.System.Guid)
    ''' <summary>
    ''' NUMEMPLOYEES and NUMSUBSIDIARIES are separate from PRIMARYBUSINESS_NUMEMPLOYEES and
    ''' PRIMARYBUSINESS_NUMSUBSIDIARIES. Each pair is read and written under its own keys, and
    ''' nothing in this class copies one to the other.
    ''' </summary>
    Public Property [NUMEMPLOYEES] As Global.System.Nullable(Of Integer)
    Public Property [NUMSUBSIDIARIES] As Global.System.Nullable(Of Integer)
    ''' <summary>
    ''' The ADDRESS_ group and the PRIMARYBUSINESS_ADDRESS_ group further down are parallel but
    ''' share no storage. Editing or loading one never changes the other.
    ''' </summary>
    Public Property [ADDRESS_ADDRESSTYPECODEID] As Global.System.Nullable(Of Global.System.Guid)
    Public Property [ADDRESS_COUNTRYID] As Global.System.Nullable(Of Global.System.Guid)
    Public Property [ADDRESS_ADDRESSBLOCK] As String
    Public Property [ADDRESS_CITY] As String
    Public Property [ADDRESS_STATEID] As Global.System.Nullable(Of Global.System.Guid)
    Public Property [ADDRESS_POSTCODE] As String
    Public Property [ADDRESS_DONOTMAIL] As Global.System.Nullable(Of Boolean)
    Public Property [ADDRESS_COUNTYCODEID] As Global.System.Nullable(Of Global.System.Guid)
    Public Property [ADDRESS_OMITFROMVALIDATION] As Global.System.Nullable(Of Boolean)
    Public Property [ADDRESS_CONGRESSIONALDISTRICTCODEID] As Global.System.Nullable(Of Global.System.Guid)
    Public Property [ADDRESS_STATEHOUSEDISTRICTCODEID] As Global.System.Nullable(Of Global.System.Guid)
    Public Property [ADDRESS_STATESENATEDISTRICTCODEID] As Global.System.Nullable(Of Global.System.Guid)
    Public Property [ADDRESS_LOCALPRECINCTCODEID] As Global.System.Nullable(Of Global.System.Guid)
    Public Property [ADDRESS_INFOSOURCECODEID] As Global.System.Nullable(Of Global.System.Guid)
    Public Property [ADDRESS_REGIONCODEID] As Global.System.Nullable(Of Global.System.Guid)
    ''' <summary>
    ''' This is a plain Nullable(Of DateTime) with no string branch on load. Turning the raw value
    ''' into a date is left to the DateTime form of TryGetValueForPropertyAssignment.
    ''' </summary>
    Public Property [ADDRESS_LASTVALIDATIONATTEMPTDATE] As Global.System.Nullable(Of Global.System.DateTime)
    Public Property [ADDRESS_VALIDATIONMESSAGE] As String
    ''' <summary>
    ''' ADDRESS_CERTIFICATIONDATA is an Integer, not text or a code ID. It is read with the same
    ''' string-or-typed pattern as the counts.
    ''' </summary>
    Public Property [ADDRESS_CERTIFICATIONDATA] As Global.System.Nullable(Of Integer)
    ''' <summary>
    ''' PHONES is a public field, not a property, as are the other list members. It starts as
    ''' Nothing and stays Nothing unless a loaded item carries the list with a non-null Items.
    ''' Callers must check for Nothing before iterating.
    ''' </summary>
    Public [PHONES] As PHONES_DATAITEM()
    Public Property [EMAILADDRESS_EMAILADDRESSTYPECODEID] As Global.System.Nullable(Of Global.System.Guid)
    Public Property [EMAILADDRESS_EMAILADDRESS] As String
    Public Property [CUSTOMIDENTIFIER] As String
    ''' <summary>
    ''' This SEQUENCE belongs to the row edited by this form. It is independent of the SEQUENCE
    ''' inside each PHONES_DATAITEM and CONSTITUENCY_DATAITEM, and each is read under its own item's
    ''' key.
    ''' </summary>
    Public Property [SEQUENCE] As Global.System.Nullable(Of Integer)
    ''' <summary>
    ''' ADDRESS_CART, ADDRESS_DPC and ADDRESS_LOT are plain strings with no parsing. Whatever string
    ''' the lookup yields is stored and later sent back unchanged.
    ''' </summary>
    Public Property [ADDRESS_CART] As String
    Public Property [ADDRESS_DPC] As String
    Public Property [ADDRESS_LOT] As String
    ''' <summary>
    ''' This is a MonthDay, unlike the FuzzyDate fields, so its string form is parsed with
    ''' DataListStringValueToMonthDay.
    ''' </summary>
    Public Property [ADDRESS_STARTDATE] As MonthDay
    Public Property [ADDRESS_ENDDATE] As MonthDay
    Public Property [PRIMARYADDRESSEE_NAMEFORMATTYPECODEID] As Global.System.Nullable(Of Global.System.Guid)
    Public Property [PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID] As Global.System.Nullable(Of Global.System.Guid)
    Public Property [PRIMARYSALUTATION_NAMEFORMATTYPECODEID] As Global.System.Nullable(Of Global.System.Guid)
    Public Property [PRIMARYSALUTATION_NAMEFORMATFUNCTIONID] As Global.System.Nullable(Of Global.System.Guid)
    ''' <summary>
    ''' No code in this class links ISDECEASED to DECEASEDDATE. Either can be set without the other,
    ''' and each is read and written under its own key.
    ''' </summary>
    Public Property [ISDECEASED] As Global.System.Nullable(Of Boolean)
    Public Property [DECEASEDDATE] As FuzzyDate
    Public Property [EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID] As Global.System.Nullable(Of Global.System.Guid)
    Public Property [EDUCATIONALHISTORY_ISPRIMARYRECORD] As Global.System.Nullable(Of Boolean)
    Public Property [EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE] As EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES
    Public Property [EDUCATIONALHISTORY_CLASSOF] As Global.System.Nullable(Of Integer)
    Public Property [EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID] As Global.System.Nullable(Of Global.System.Guid)
    Public Property [EDUCATIONALHISTORY_STARTDATE] As FuzzyDate
    ''' <summary>
    ''' SPOUSEID and the SPOUSE_ name fields are independent properties. SetValues fills each from
    ''' its own key, so an item can carry a SPOUSEID with no spouse name fields, or the reverse, and
    ''' this class accepts both.
    ''' </summary>
    Public Property [SPOUSEID] As Global.System.Nullable(Of Global.System.Guid)
    Public Property [SPOUSE_RELATIONSHIPTYPECODEID] As Global.System.Nullable(Of Global.System.Guid)
    Public Property [SPOUSE_RECIPROCALTYPECODEID] As Global.System.Nullable(Of Global.System.Guid)
    Public Property [SPOUSE_KEYNAME] As String
    Public Property [SPOUSE_FIRSTNAME] As String
    Public Property [SPOUSE_MIDDLENAME] As String
    Public Property [SPOUSE_MAIDENNAME] As String
    Public Property [SPOUSE_NICKNAME] As String
    Public Property [SPOUSE_TITLECODEID] As Global.System.Nullable(Of Global.System.Guid)
    Public Property [SPOUSE_SUFFIXCODEID] As Global.System.Nullable(Of Global.System.Guid)
    Public Property [SPOUSE_GENDERCODE] As SPOUSE_GENDERCODEVALUES
    Public Property [SPOUSE_BIRTHDATE] As FuzzyDate
    Public Property [SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID] As Global.System.Nullable(Of Global.System.Guid)
    Public Property [SPOUSE_EMAILADDRESS_EMAILADDRESS] As String
    ''' <summary>
    ''' The three SPOUSE_COPY_ flags are only stored and sent. No code in this class copies any
    ''' address, phone or email between the constituent fields and the spouse fields when a flag is
    ''' True.
    ''' </summary>
    Public Property [SPOUSE_COPY_ADDRESS] As Global.System.Nullable(Of Boolean)
    Public Property [SPOUSE_COPY_PHONENUMBER] As Global.System.Nullable(Of Boolean)
    Public Property [SPOUSE_COPY_EMAILADDRESS] As Global.System.Nullable(Of Boolean)
    ''' <summary>
    ''' PRIMARYBUSINESSID and the PRIMARYBUSINESS_ fields form a separate set of keys, as
    ''' independent as the spouse group. Nothing here checks that the ID and the name, phone or
    ''' address fields agree.
    ''' </summary>
    Public Property [PRIMARYBUSINESSID] As Global.System.Nullable(Of Global.System.Guid)
    Public Property [PRIMARYBUSINESS_RELATIONSHIPTYPECODEID] As Global.System.Nullable(Of Global.System.Guid)
    Public Property [PRIMARYBUSINESS_RECIPROCALTYPECODEID] As Global.System.Nullable(Of Global.System.Guid)
    Public Property [PRIMARYBUSINESS_KEYNAME] As String
    Public Property [PRIMARYBUSINESS_PHONE_PHONETYPECODEID] As Global.System.Nullable(Of Global.System.Guid)
    Public Property [PRIMARYBUSINESS_PHONE_NUMBER] As String
    Public Property [PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID] As Global.System.Nullable(Of Global.System.Guid)
    Public Property [PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS] As String
    Public Property [PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID] As Global.System.Nullable(Of Global.System.Guid)
    Public Property [PRIMARYBUSINESS_ADDRESS_COUNTRYID] As Global.System.Nullable(Of Global.System.Guid)
    Public Property [PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK] As String
    Public Property [PRIMARYBUSINESS_ADDRESS_CITY] As String
    Public Property [PRIMARYBUSINESS_ADDRESS_STATEID] As Global.System.Nullable(Of Global.System.Guid)
    Public Property [PRIMARYBUSINESS_ADDRESS_POSTCODE] As String
    Public Property [PRIMARYBUSINESS_ADDRESS_CART] As String
    Public Property [PRIMARYBUSINESS_ADDRESS_DPC] As String
    Public Property [PRIMARYBUSINESS_ADDRESS_LOT] As String
    Public Property [PRIMARYBUSINESS_ADDRESS_DONOTMAIL] As Global.System.Nullable(Of Boolean)
    Public Property [PRIMARYBUSINESS_INDUSTRYCODEID] As Global.System.Nullable(Of Global.System.Guid)
    Public Property [PRIMARYBUSINESS_NUMEMPLOYEES] As Global.System.Nullable(Of Integer)
    Public Property [PRIMARYBUSINESS_NUMSUBSIDIARIES] As Global.System.Nullable(Of Integer)
    Public Property [PRIMARYBUSINESS_WEBADDRESS] As String
    Public Property [PRIMARYBUSINESS_PARENTCORPID] As Global.System.Nullable(Of Global.System.Guid)
    ''' <summary>
    ''' Because the list members are plain array fields, a caller can swap or edit elements in
    ''' place. BuildDataFormItemForSave reads each array as it stands when called, and SetValues
    ''' swaps in a whole new array reference on load.
    ''' </summary>
    Public [CONSTITUENCY] As CONSTITUENCY_DATAITEM()
    Public [INTEREST] As INTEREST_DATAITEM()
    Public Property [CONSTIT_SECURITY_ATTRIBUTEID] As Global.System.Nullable(Of Global.System.Guid)
    Public Property [GROUPTYPEID] As Global.System.Nullable(Of Global.System.Guid)
    ''' <summary>
    ''' GROUPSTARTDATE is a Nullable(Of DateTime), read through the same DateTime lookup as
    ''' ADDRESS_LASTVALIDATIONATTEMPTDATE, and is not a FuzzyDate.
    ''' </summary>
    Public Property [GROUPSTARTDATE] As Global.System.Nullable(Of Global.System.DateTime)
    Public Property [GROUPDESCRIPTION] As String
    Public [GROUPMEMBERS] As GROUPMEMBERS_DATAITEM()
    Public Property [ADDRESS_DONOTMAILREASONCODEID] As Global.System.Nullable(Of Global.System.Guid)
    Public Property [PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID] As Global.System.Nullable(Of Global.System.Guid)
    Public Property [EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID] As Global.System.Nullable(Of Global.System.Guid)
    Public Property [EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID] As Global.System.Nullable(Of Global.System.Guid)
    Public Property [EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID] As Global.System.Nullable(Of Global.System.Guid)
    Public Property [EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID] As Global.System.Nullable(Of Global.System.Guid)
    Public Property [EDUCATIONALHISTORY_PREFERREDCLASSYEAR] As Global.System.Nullable(Of Integer)
    Public Property [EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID] As Global.System.Nullable(Of Global.System.Guid)
    Public Property [EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE] As FuzzyDate
    Public Property [EDUCATIONALHISTORY_COMMENT] As String
    Public [AFFILIATEDADDITIONALINFORMATION] As AFFILIATEDADDITIONALINFORMATION_DATAITEM()
    Public [UNAFFILIATEDADDITIONALINFORMATION] As UNAFFILIATEDADDITIONALINFORMATION_DATAITEM()
    Public [EDUCATIONALINVOLVEMENT] As EDUCATIONALINVOLVEMENT_DATAITEM()
    Public Property [EDUCATIONALHISTORY_DATEGRADUATED] As FuzzyDate
    Public Property [EDUCATIONALHISTORY_DATELEFT] As FuzzyDate
    Public Property [EDUCATIONALHISTORY_LEVELCODEID] As Global.System.Nullable(Of Global.System.Guid)
    Public Property [EDUCATIONALHISTORY_REASONCODEID] As Global.System.Nullable(Of Global.System.Guid)
    Public [ALTERNATELOOKUPIDS] As ALTERNATELOOKUPIDS_DATAITEM()
    ''' <summary>
    ''' ISPRIMARYORGANIZATION and PRIMARYBUSINESS_ISPRIMARYORGANIZATION are separate Nullable
    ''' Booleans with separate keys. Setting one never touches the other.
    ''' </summary>
    Public Property [PRIMARYBUSINESS_ISPRIMARYORGANIZATION] As Global.System.Nullable(Of Boolean)
    Public Property [ISPRIMARYORGANIZATION] As Global.System.Nullable(Of Boolean)
    Public Property [CONSTITUENT_SITEID] As Global.System.Nullable(Of Global.System.Guid)
    Public [TAXDECLARATIONS] As TAXDECLARATIONS_DATAITEM()
#End Region

    ''' <summary>
    ''' Returns the same SpecId for every instance, whatever data it holds.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As Global.System.Guid
        Get
            ' The value is read from ConstituentBatchRowEditForm8.SpecId on each call and is never
            ' taken from the loaded item. No call to SetValues or SetValuesFromDataFormItem can
            ' change it.
            Return ConstituentBatchRowEditForm8.SpecId
        End Get
    End Property

    ''' <summary>
    ''' Builds a new DataFormItem on every call. Later changes to the properties are not reflected
    ''' in an item that has already been returned.
    ''' </summary>
    Public Overrides Function ToDataFormItem() As DataFormItem
        ' Each call runs the whole conversion again, including the nested row arrays. A caller
        ' holding an earlier result must call again after editing properties or list elements.
        Return Me.BuildDataFormItemForSave
    End Function

    ''' <summary>
    ''' SetValues writes a property only when its key is found and holds a usable value. A key that
    ''' is absent leaves the property as it was. On a new instance that means the type default. When
    ''' SetValuesFromDataFormItem refreshes an object that is already populated, fields absent from
    ''' the item keep their earlier values, and list fields keep their earlier arrays.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
        ' ua is declared once without an initializer, so it starts as a Nullable with no value. It
        ' is reused for both DateTime keys in this method, ADDRESS_LASTVALIDATIONATTEMPTDATE and
        ' GROUPSTARTDATE, with no reset between the two lookups.
        Dim ua As Global.System.Nullable(Of DateTime)
        Dim fv As DataFormFieldValue = Nothing
        Dim o As Object = Nothing
        ' VB names ignore case, so guid and Guid are one identifier in this method. Each later
        ' Guid.Empty is reached through this local, which VB allows for a shared member, and it
        ' still yields the empty Guid.
        Dim guid As Guid
        Dim str As String = Nothing
        Dim bool As Boolean
        ' byteEnum serves all four enum keys in this method: ISORGANIZATION, GENDERCODE,
        ' SPOUSE_GENDERCODE and EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE. Each lookup reads a
        ' Byte, and the cast that follows picks the enum type.
        Dim byteEnum As Byte = 0

#Region "Generated Assignments"
        ' byteEnum is a Byte, and CType to an Integer-based enum does no range check, so whatever
        ' byte arrives is stored. For example, a byte of 4 becomes ISORGANIZATIONVALUES 4, which
        ' has no named member, since Individual through Constituent_Group are 0 to 3.
        If dfi.TryGetValueForPropertyAssignment("ISORGANIZATION", byteEnum) Then
            Me.ISORGANIZATION = CType(byteEnum, ISORGANIZATIONVALUES)
        End If
        str = Nothing
        ' The type of the ByRef variable decides which conversion the lookup performs. Passing
        ' str, guid, bool, byteEnum or ua asks for a String, Guid, Boolean, Byte or Nullable
        ' DateTime reading, so changing a scratch variable's type changes how the raw value is
        ' read.
        If dfi.TryGetValueForPropertyAssignment("KEYNAME", str) Then
            ' Whatever str holds after a successful lookup is assigned as is. No trimming or
            ' empty-string check happens here.
            Me.KEYNAME = str
        End If
        str = Nothing
        If dfi.TryGetValueForPropertyAssignment("FIRSTNAME", str) Then
            Me.FIRSTNAME = str
        End If
        str = Nothing
        If dfi.TryGetValueForPropertyAssignment("MIDDLENAME", str) Then
            Me.MIDDLENAME = str
        End If
        str = Nothing
        If dfi.TryGetValueForPropertyAssignment("MAIDENNAME", str) Then
            Me.MAIDENNAME = str
        End If
        str = Nothing
        If dfi.TryGetValueForPropertyAssignment("NICKNAME", str) Then
            Me.NICKNAME = str
        End If
        ' Each scratch variable is reset before its lookup so that the read does not start from
        ' the previous field's value. The property is written only when the lookup returns True.
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("TITLECODEID", guid) Then
            ' Assigning the non-nullable Guid always gives the Nullable property a value. No path
            ' in SetValues sets a code ID back to Nothing, so once loaded a code ID can only be
            ' cleared by assigning Nothing to the property directly.
            Me.TITLECODEID = guid
        End If
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("SUFFIXCODEID", guid) Then
            Me.SUFFIXCODEID = guid
        End If
        o = Nothing
        fv = Nothing
        ' The value may arrive either as a string or as a FuzzyDate. Strings go through
        ' DataListUtility.DataListStringValueToFuzzyDate, and anything else is cast directly.
        ' Nothing and DBNull both leave BIRTHDATE untouched, so an item that holds no date does
        ' not clear a date already on the object.
        If dfi.TryGetValue("BIRTHDATE", fv) Then
            ' A True result from TryGetValue is not taken to mean fv is set. This check keeps
            ' fv.Value from throwing if fv is Nothing.
            If fv IsNot Nothing Then
                o = fv.Value
                If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
                    If TypeOf o Is String Then
                        Me.BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(o, System.String))
                    Else
                        ' A value that is neither a String nor castable to FuzzyDate throws
                        ' InvalidCastException here. SetValues stops at that point, so properties
                        ' read earlier in the method keep their new values and the ones after keep
                        ' their old ones.
                        Me.BIRTHDATE = CType(o, FuzzyDate)
                    End If
                End If
            End If
        End If
        byteEnum = 0
        If dfi.TryGetValueForPropertyAssignment("GENDERCODE", byteEnum) Then
            Me.GENDERCODE = CType(byteEnum, GENDERCODEVALUES)
        End If
        str = Nothing
        If dfi.TryGetValueForPropertyAssignment("WEBADDRESS", str) Then
            ' WEBADDRESS is stored as given. No format check is made on load or on save.
            Me.WEBADDRESS = str
        End If
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("INDUSTRYCODEID", guid) Then
            ' SetValues never branches on ISORGANIZATION. Every key, including INDUSTRYCODEID and
            ' PARENTCORPID, is read for every kind of row, so an Individual row can still carry
            ' these values.
            Me.INDUSTRYCODEID = guid
        End If
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("PARENTCORPID", guid) Then
            Me.PARENTCORPID = guid
        End If
        o = Nothing
        fv = Nothing
        ' Integers go through TryGetValue instead of TryGetValueForPropertyAssignment. This lets a
        ' string value be parsed with DataListStringValueToInt, while a typed value is cast to
        ' Integer?. Nothing and DBNull leave NUMEMPLOYEES unchanged.
        If dfi.TryGetValue("NUMEMPLOYEES", fv) Then
            If fv IsNot Nothing Then
                o = fv.Value
                If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
                    If TypeOf o Is String Then
                        Me.NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(CType(o, System.String))
                    Else
                        ' As with the date fields, a value that is neither String nor convertible
                        ' to Integer? throws here. Fields earlier in SetValues stay updated, while
                        ' later ones keep their previous values.
                        Me.NUMEMPLOYEES = CType(o, Integer?)
                    End If
                End If
            End If
        End If
        o = Nothing
        fv = Nothing
        ' NUMSUBSIDIARIES follows the NUMEMPLOYEES pattern exactly under its own key, so either
        ' count can be present without the other.
        If dfi.TryGetValue("NUMSUBSIDIARIES", fv) Then
            If fv IsNot Nothing Then
                o = fv.Value
                If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
                    If TypeOf o Is String Then
                        Me.NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(CType(o, System.String))
                    Else
                        Me.NUMSUBSIDIARIES = CType(o, Integer?)
                    End If
                End If
            End If
        End If
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSTYPECODEID", guid) Then
            ' The ADDRESS_ keys are read one at a time and independently. For example, an item
            ' carrying only ADDRESS_CITY changes the city and leaves the country, state, postcode
            ' and address block as they were.
            Me.ADDRESS_ADDRESSTYPECODEID = guid
        End If
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_COUNTRYID", guid) Then
            Me.ADDRESS_COUNTRYID = guid
        End If
        str = Nothing
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSBLOCK", str) Then
            Me.ADDRESS_ADDRESSBLOCK = str
        End If
        str = Nothing
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_CITY", str) Then
            Me.ADDRESS_CITY = str
        End If
        guid = Guid.Empty
        ' ADDRESS_STATEID is a Guid, while ADDRESS_CITY and ADDRESS_POSTCODE are strings. Nothing
        ' here checks that the state agrees with ADDRESS_COUNTRYID.
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATEID", guid) Then
            Me.ADDRESS_STATEID = guid
        End If
        str = Nothing
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_POSTCODE", str) Then
            Me.ADDRESS_POSTCODE = str
        End If
        bool = False
        ' The Boolean is stored in a Nullable, so the property has three states. Nothing means the
        ' key was not supplied, while True or False come from the item. A False read here is kept
        ' as False and sent back as False.
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_DONOTMAIL", bool) Then
            Me.ADDRESS_DONOTMAIL = bool
        End If
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_COUNTYCODEID", guid) Then
            Me.ADDRESS_COUNTYCODEID = guid
        End If
        bool = False
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_OMITFROMVALIDATION", bool) Then
            ' ADDRESS_OMITFROMVALIDATION has the same three states as ADDRESS_DONOTMAIL. Nothing
            ' here ties it to ADDRESS_LASTVALIDATIONATTEMPTDATE or ADDRESS_VALIDATIONMESSAGE.
            Me.ADDRESS_OMITFROMVALIDATION = bool
        End If
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_CONGRESSIONALDISTRICTCODEID", guid) Then
            ' The congressional, state house, state senate and local precinct code IDs are four
            ' unrelated keys. Each is read on its own, and none is derived from the address
            ' fields.
            Me.ADDRESS_CONGRESSIONALDISTRICTCODEID = guid
        End If
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATEHOUSEDISTRICTCODEID", guid) Then
            Me.ADDRESS_STATEHOUSEDISTRICTCODEID = guid
        End If
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATESENATEDISTRICTCODEID", guid) Then
            Me.ADDRESS_STATESENATEDISTRICTCODEID = guid
        End If
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_LOCALPRECINCTCODEID", guid) Then
            Me.ADDRESS_LOCALPRECINCTCODEID = guid
        End If
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_INFOSOURCECODEID", guid) Then
            Me.ADDRESS_INFOSOURCECODEID = guid
        End If
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_REGIONCODEID", guid) Then
            Me.ADDRESS_REGIONCODEID = guid
        End If
        ' DateTime keys have no string branch. Turning the raw value into a Nullable(Of DateTime)
        ' is left to the DateTime form of the lookup.
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_LASTVALIDATIONATTEMPTDATE", ua) Then
            Me.ADDRESS_LASTVALIDATIONATTEMPTDATE = ua
        End If
        str = Nothing
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_VALIDATIONMESSAGE", str) Then
            Me.ADDRESS_VALIDATIONMESSAGE = str
        End If
        o = Nothing
        fv = Nothing
        If dfi.TryGetValue("ADDRESS_CERTIFICATIONDATA", fv) Then
            If fv IsNot Nothing Then
                o = fv.Value
                If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
                    If TypeOf o Is String Then
                        ' A value written by BuildDataFormItemForSave as a boxed Integer comes
                        ' back through the typed branch below rather than through
                        ' DataListStringValueToInt.
                        Me.ADDRESS_CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CType(o, System.String))
                    Else
                        Me.ADDRESS_CERTIFICATIONDATA = CType(o, Integer?)
                    End If
                End If
            End If
        End If
        o = Nothing
        fv = Nothing
        ' A list field is read only when four checks all pass: the key exists, fv is not Nothing,
        ' the value is neither Nothing nor DBNull, and Items is not Nothing. If any check fails,
        ' PHONES keeps its current array.
        If dfi.TryGetValue("PHONES", fv) Then
            If fv IsNot Nothing Then
                o = fv.Value
                If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
                    ' o is typed Object, so this member access is late-bound. It compiles only
                    ' with Option Strict Off, and it raises MissingMemberException at run time if
                    ' the field value has no Items member. Every list field below reads its rows
                    ' the same way.
                    o = o.Items
                    If o IsNot Nothing Then
                        ' A new List is built on each load, so rows from an earlier load are never
                        ' appended to.
                        Dim list As New Global.System.Collections.Generic.List(Of PHONES_DATAITEM)
                        ' o now holds Items as an Object, so this For Each is late-bound and needs
                        ' Items to be enumerable. A non-enumerable value throws before any row is
                        ' built, leaving PHONES unchanged.
                        For Each o_item As Global.System.Object In o
                            ' A fresh wrapper is made per element, so no row object is reused
                            ' between loads. References to rows taken from an earlier PHONES array
                            ' keep their old values after a reload.
                            Dim di As New PHONES_DATAITEM()

                            ' Every element of Items must be a DataFormItem, or CType throws
                            ' InvalidCastException. PHONES is only assigned after the loop ends,
                            ' so an exception partway through leaves the previous array untouched.
                            di.SetValues(CType(o_item, Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem))
                            ' No element is skipped or deduplicated. Two identical phone items
                            ' yield two rows.
                            list.Add(di)
                        Next
                        ' The array is replaced as a whole, never merged with the one already
                        ' held. Rows keep the order in which Items yields them, one wrapper per
                        ' element. An empty Items gives a zero-length array, not Nothing. The
                        ' SEQUENCE values inside the rows play no part in the order.
                        o = list.ToArray
                        Me.PHONES = CType(o, PHONES_DATAITEM())
                    End If
                End If
            End If
        End If
        guid = Guid.Empty
        ' The email type code and the email string are separate keys. Either can be loaded without
        ' the other, and nothing checks that they are set together.
        If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESSTYPECODEID", guid) Then
            Me.EMAILADDRESS_EMAILADDRESSTYPECODEID = guid
        End If
        str = Nothing
        If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESS", str) Then
            Me.EMAILADDRESS_EMAILADDRESS = str
        End If
        str = Nothing
        If dfi.TryGetValueForPropertyAssignment("CUSTOMIDENTIFIER", str) Then
            Me.CUSTOMIDENTIFIER = str
        End If
        o = Nothing
        fv = Nothing
        If dfi.TryGetValue("SEQUENCE", fv) Then
            If fv IsNot Nothing Then
                o = fv.Value
                If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
                    If TypeOf o Is String Then
                        Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CType(o, System.String))
                    Else
                        Me.SEQUENCE = CType(o, Integer?)
                    End If
                End If
            End If
        End If
        str = Nothing
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_CART", str) Then
            Me.ADDRESS_CART = str
        End If
        str = Nothing
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_DPC", str) Then
            Me.ADDRESS_DPC = str
        End If
        str = Nothing
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_LOT", str) Then
            Me.ADDRESS_LOT = str
        End If
        o = Nothing
        fv = Nothing
        ' ADDRESS_STARTDATE and ADDRESS_ENDDATE are MonthDay values, not FuzzyDate. A string is
        ' parsed with DataListStringValueToMonthDay, and on save the value is written with
        ' ToStorageString.
        If dfi.TryGetValue("ADDRESS_STARTDATE", fv) Then
            If fv IsNot Nothing Then
                o = fv.Value
                If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
                    If TypeOf o Is String Then
                        Me.ADDRESS_STARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(o, System.String))
                    Else
                        Me.ADDRESS_STARTDATE = CType(o, MonthDay)
                    End If
                End If
            End If
        End If
        o = Nothing
        fv = Nothing
        ' ADDRESS_ENDDATE is read independently of ADDRESS_STARTDATE. Nothing here checks that the
        ' end comes after the start.
        If dfi.TryGetValue("ADDRESS_ENDDATE", fv) Then
            If fv IsNot Nothing Then
                o = fv.Value
                If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
                    If TypeOf o Is String Then
                        Me.ADDRESS_ENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(o, System.String))
                    Else
                        Me.ADDRESS_ENDDATE = CType(o, MonthDay)
                    End If
                End If
            End If
        End If
        guid = Guid.Empty
        ' The four name-format IDs form two pairs, a type code and a function ID for the addressee
        ' and the same two for the salutation. Each is read under its own key, and none is derived
        ' from another.
        If dfi.TryGetValueForPropertyAssignment("PRIMARYADDRESSEE_NAMEFORMATTYPECODEID", guid) Then
            Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = guid
        End If
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID", guid) Then
            Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = guid
        End If
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("PRIMARYSALUTATION_NAMEFORMATTYPECODEID", guid) Then
            Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID = guid
        End If
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("PRIMARYSALUTATION_NAMEFORMATFUNCTIONID", guid) Then
            Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = guid
        End If
        bool = False
        If dfi.TryGetValueForPropertyAssignment("ISDECEASED", bool) Then
            Me.ISDECEASED = bool
        End If
        o = Nothing
        fv = Nothing
        If dfi.TryGetValue("DECEASEDDATE", fv) Then
            If fv IsNot Nothing Then
                o = fv.Value
                If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
                    If TypeOf o Is String Then
                        Me.DECEASEDDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(o, System.String))
                    Else
                        Me.DECEASEDDATE = CType(o, FuzzyDate)
                    End If
                End If
            End If
        End If
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID", guid) Then
            ' The EDUCATIONALHISTORY_ keys are flat properties holding one set of values, not a
            ' list. EDUCATIONALINVOLVEMENT, by contrast, is an array of rows.
            Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = guid
        End If
        bool = False
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_ISPRIMARYRECORD", bool) Then
            Me.EDUCATIONALHISTORY_ISPRIMARYRECORD = bool
        End If
        byteEnum = 0
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE", byteEnum) Then
            ' The byte is cast without a range check. For example, a byte of 4 becomes an
            ' EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES with no named member, since
            ' Graduated is 3.
            Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = CType(byteEnum, EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)
        End If
        o = Nothing
        fv = Nothing
        If dfi.TryGetValue("EDUCATIONALHISTORY_CLASSOF", fv) Then
            If fv IsNot Nothing Then
                o = fv.Value
                If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
                    If TypeOf o Is String Then
                        ' EDUCATIONALHISTORY_CLASSOF and EDUCATIONALHISTORY_PREFERREDCLASSYEAR are
                        ' separate Integer keys. Neither is filled from the other when it is
                        ' absent.
                        Me.EDUCATIONALHISTORY_CLASSOF = DataListUtility.DataListStringValueToInt(CType(o, System.String))
                    Else
                        Me.EDUCATIONALHISTORY_CLASSOF = CType(o, Integer?)
                    End If
                End If
            End If
        End If
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID", guid) Then
            Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = guid
        End If
        o = Nothing
        fv = Nothing
        If dfi.TryGetValue("EDUCATIONALHISTORY_STARTDATE", fv) Then
            If fv IsNot Nothing Then
                o = fv.Value
                If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
                    If TypeOf o Is String Then
                        Me.EDUCATIONALHISTORY_STARTDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(o, System.String))
                    Else
                        Me.EDUCATIONALHISTORY_STARTDATE = CType(o, FuzzyDate)
                    End If
                End If
            End If
        End If
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("SPOUSEID", guid) Then
            Me.SPOUSEID = guid
        End If
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_RELATIONSHIPTYPECODEID", guid) Then
            ' The relationship and reciprocal type codes are separate keys. Nothing here derives
            ' one from the other or checks that they match.
            Me.SPOUSE_RELATIONSHIPTYPECODEID = guid
        End If
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALTYPECODEID", guid) Then
            Me.SPOUSE_RECIPROCALTYPECODEID = guid
        End If
        str = Nothing
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_KEYNAME", str) Then
            Me.SPOUSE_KEYNAME = str
        End If
        str = Nothing
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_FIRSTNAME", str) Then
            Me.SPOUSE_FIRSTNAME = str
        End If
        str = Nothing
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_MIDDLENAME", str) Then
            Me.SPOUSE_MIDDLENAME = str
        End If
        str = Nothing
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_MAIDENNAME", str) Then
            Me.SPOUSE_MAIDENNAME = str
        End If
        str = Nothing
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_NICKNAME", str) Then
            Me.SPOUSE_NICKNAME = str
        End If
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_TITLECODEID", guid) Then
            Me.SPOUSE_TITLECODEID = guid
        End If
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_SUFFIXCODEID", guid) Then
            Me.SPOUSE_SUFFIXCODEID = guid
        End If
        byteEnum = 0
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_GENDERCODE", byteEnum) Then
            ' The cast targets SPOUSE_GENDERCODEVALUES, not GENDERCODEVALUES. The byte values mean
            ' the same for both, with 0 Unknown, 1 Male and 2 Female.
            Me.SPOUSE_GENDERCODE = CType(byteEnum, SPOUSE_GENDERCODEVALUES)
        End If
        o = Nothing
        fv = Nothing
        If dfi.TryGetValue("SPOUSE_BIRTHDATE", fv) Then
            If fv IsNot Nothing Then
                o = fv.Value
                If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
                    If TypeOf o Is String Then
                        Me.SPOUSE_BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(o, System.String))
                    Else
                        Me.SPOUSE_BIRTHDATE = CType(o, FuzzyDate)
                    End If
                End If
            End If
        End If
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID", guid) Then
            Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = guid
        End If
        str = Nothing
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_EMAILADDRESS_EMAILADDRESS", str) Then
            Me.SPOUSE_EMAILADDRESS_EMAILADDRESS = str
        End If
        bool = False
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_COPY_ADDRESS", bool) Then
            Me.SPOUSE_COPY_ADDRESS = bool
        End If
        bool = False
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_COPY_PHONENUMBER", bool) Then
            Me.SPOUSE_COPY_PHONENUMBER = bool
        End If
        bool = False
        If dfi.TryGetValueForPropertyAssignment("SPOUSE_COPY_EMAILADDRESS", bool) Then
            Me.SPOUSE_COPY_EMAILADDRESS = bool
        End If
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESSID", guid) Then
            Me.PRIMARYBUSINESSID = guid
        End If
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_RELATIONSHIPTYPECODEID", guid) Then
            Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = guid
        End If
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_RECIPROCALTYPECODEID", guid) Then
            Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID = guid
        End If
        str = Nothing
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_KEYNAME", str) Then
            Me.PRIMARYBUSINESS_KEYNAME = str
        End If
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PHONE_PHONETYPECODEID", guid) Then
            ' The business phone is a single type code and number pair, not a list of rows like
            ' PHONES.
            Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID = guid
        End If
        str = Nothing
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PHONE_NUMBER", str) Then
            Me.PRIMARYBUSINESS_PHONE_NUMBER = str
        End If
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID", guid) Then
            Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = guid
        End If
        str = Nothing
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS", str) Then
            Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = str
        End If
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID", guid) Then
            Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = guid
        End If
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_COUNTRYID", guid) Then
            Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID = guid
        End If
        str = Nothing
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK", str) Then
            Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = str
        End If
        str = Nothing
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_CITY", str) Then
            Me.PRIMARYBUSINESS_ADDRESS_CITY = str
        End If
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_STATEID", guid) Then
            Me.PRIMARYBUSINESS_ADDRESS_STATEID = guid
        End If
        str = Nothing
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_POSTCODE", str) Then
            Me.PRIMARYBUSINESS_ADDRESS_POSTCODE = str
        End If
        str = Nothing
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_CART", str) Then
            Me.PRIMARYBUSINESS_ADDRESS_CART = str
        End If
        str = Nothing
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_DPC", str) Then
            Me.PRIMARYBUSINESS_ADDRESS_DPC = str
        End If
        str = Nothing
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_LOT", str) Then
            Me.PRIMARYBUSINESS_ADDRESS_LOT = str
        End If
        bool = False
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_DONOTMAIL", bool) Then
            ' PRIMARYBUSINESS_ADDRESS_DONOTMAIL is distinct from ADDRESS_DONOTMAIL, and its reason
            ' code key is read much later in this method. The order of reads does not matter,
            ' because no read in SetValues depends on another property's value.
            Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL = bool
        End If
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_INDUSTRYCODEID", guid) Then
            Me.PRIMARYBUSINESS_INDUSTRYCODEID = guid
        End If
        o = Nothing
        fv = Nothing
        If dfi.TryGetValue("PRIMARYBUSINESS_NUMEMPLOYEES", fv) Then
            If fv IsNot Nothing Then
                o = fv.Value
                If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
                    If TypeOf o Is String Then
                        Me.PRIMARYBUSINESS_NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(CType(o, System.String))
                    Else
                        Me.PRIMARYBUSINESS_NUMEMPLOYEES = CType(o, Integer?)
                    End If
                End If
            End If
        End If
        o = Nothing
        fv = Nothing
        If dfi.TryGetValue("PRIMARYBUSINESS_NUMSUBSIDIARIES", fv) Then
            If fv IsNot Nothing Then
                o = fv.Value
                If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
                    If TypeOf o Is String Then
                        Me.PRIMARYBUSINESS_NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(CType(o, System.String))
                    Else
                        Me.PRIMARYBUSINESS_NUMSUBSIDIARIES = CType(o, Integer?)
                    End If
                End If
            End If
        End If
        str = Nothing
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_WEBADDRESS", str) Then
            Me.PRIMARYBUSINESS_WEBADDRESS = str
        End If
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PARENTCORPID", guid) Then
            Me.PRIMARYBUSINESS_PARENTCORPID = guid
        End If
        o = Nothing
        fv = Nothing
        ' CONSTITUENCY rows go through CONSTITUENCY_DATAITEM.SetValues, which reads its dates as
        ' DateTime values, not as FuzzyDate strings.
        If dfi.TryGetValue("CONSTITUENCY", fv) Then
            If fv IsNot Nothing Then
                o = fv.Value
                If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
                    o = o.Items
                    If o IsNot Nothing Then
                        Dim list As New Global.System.Collections.Generic.List(Of CONSTITUENCY_DATAITEM)
                        For Each o_item As Global.System.Object In o
                            Dim di As New CONSTITUENCY_DATAITEM()

                            di.SetValues(CType(o_item, Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem))
                            list.Add(di)
                        Next
                        o = list.ToArray
                        ' The array assigned here is a new object, so any caller holding the
                        ' previous CONSTITUENCY array keeps the old rows.
                        Me.CONSTITUENCY = CType(o, CONSTITUENCY_DATAITEM())
                    End If
                End If
            End If
        End If
        o = Nothing
        fv = Nothing
        ' Each INTEREST element becomes an INTEREST_DATAITEM that reads only ID,
        ' CONSTITUENTINTERESTCODEID and NOTE. Any other key on the element is ignored.
        If dfi.TryGetValue("INTEREST", fv) Then
            If fv IsNot Nothing Then
                o = fv.Value
                If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
                    o = o.Items
                    If o IsNot Nothing Then
                        Dim list As New Global.System.Collections.Generic.List(Of INTEREST_DATAITEM)
                        For Each o_item As Global.System.Object In o
                            Dim di As New INTEREST_DATAITEM()

                            di.SetValues(CType(o_item, Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem))
                            list.Add(di)
                        Next
                        o = list.ToArray
                        Me.INTEREST = CType(o, INTEREST_DATAITEM())
                    End If
                End If
            End If
        End If
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("CONSTIT_SECURITY_ATTRIBUTEID", guid) Then
            Me.CONSTIT_SECURITY_ATTRIBUTEID = guid
        End If
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("GROUPTYPEID", guid) Then
            Me.GROUPTYPEID = guid
        End If
        If dfi.TryGetValueForPropertyAssignment("GROUPSTARTDATE", ua) Then
            Me.GROUPSTARTDATE = ua
        End If
        str = Nothing
        If dfi.TryGetValueForPropertyAssignment("GROUPDESCRIPTION", str) Then
            Me.GROUPDESCRIPTION = str
        End If
        o = Nothing
        fv = Nothing
        ' GROUPMEMBERS rows carry an ISPRIMARY flag each. Nothing here checks how many members are
        ' marked primary, so zero, one or several True flags are all loaded as given.
        If dfi.TryGetValue("GROUPMEMBERS", fv) Then
            If fv IsNot Nothing Then
                o = fv.Value
                If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
                    o = o.Items
                    If o IsNot Nothing Then
                        Dim list As New Global.System.Collections.Generic.List(Of GROUPMEMBERS_DATAITEM)
                        For Each o_item As Global.System.Object In o
                            Dim di As New GROUPMEMBERS_DATAITEM()

                            di.SetValues(CType(o_item, Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem))
                            list.Add(di)
                        Next
                        o = list.ToArray
                        Me.GROUPMEMBERS = CType(o, GROUPMEMBERS_DATAITEM())
                    End If
                End If
            End If
        End If
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_DONOTMAILREASONCODEID", guid) Then
            ' The two do-not-mail reason IDs are separate keys from their DONOTMAIL flags. A
            ' reason can be loaded while the matching flag is False or Nothing.
            Me.ADDRESS_DONOTMAILREASONCODEID = guid
        End If
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID", guid) Then
            Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID = guid
        End If
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID", guid) Then
            Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID = guid
        End If
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID", guid) Then
            Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID = guid
        End If
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID", guid) Then
            Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID = guid
        End If
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID", guid) Then
            Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID = guid
        End If
        o = Nothing
        fv = Nothing
        If dfi.TryGetValue("EDUCATIONALHISTORY_PREFERREDCLASSYEAR", fv) Then
            If fv IsNot Nothing Then
                o = fv.Value
                If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
                    If TypeOf o Is String Then
                        Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR = DataListUtility.DataListStringValueToInt(CType(o, System.String))
                    Else
                        Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR = CType(o, Integer?)
                    End If
                End If
            End If
        End If
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID", guid) Then
            Me.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID = guid
        End If
        o = Nothing
        fv = Nothing
        If dfi.TryGetValue("EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE", fv) Then
            If fv IsNot Nothing Then
                o = fv.Value
                If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
                    If TypeOf o Is String Then
                        Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(o, System.String))
                    Else
                        Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = CType(o, FuzzyDate)
                    End If
                End If
            End If
        End If
        str = Nothing
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_COMMENT", str) Then
            Me.EDUCATIONALHISTORY_COMMENT = str
        End If
        o = Nothing
        fv = Nothing
        ' AFFILIATEDADDITIONALINFORMATION and UNAFFILIATEDADDITIONALINFORMATION use two different
        ' row types with different key names. The two lists are loaded and saved independently of
        ' each other.
        If dfi.TryGetValue("AFFILIATEDADDITIONALINFORMATION", fv) Then
            If fv IsNot Nothing Then
                o = fv.Value
                If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
                    o = o.Items
                    If o IsNot Nothing Then
                        Dim list As New Global.System.Collections.Generic.List(Of AFFILIATEDADDITIONALINFORMATION_DATAITEM)
                        For Each o_item As Global.System.Object In o
                            Dim di As New AFFILIATEDADDITIONALINFORMATION_DATAITEM()

                            di.SetValues(CType(o_item, Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem))
                            list.Add(di)
                        Next
                        o = list.ToArray
                        Me.AFFILIATEDADDITIONALINFORMATION = CType(o, AFFILIATEDADDITIONALINFORMATION_DATAITEM())
                    End If
                End If
            End If
        End If
        o = Nothing
        fv = Nothing
        If dfi.TryGetValue("UNAFFILIATEDADDITIONALINFORMATION", fv) Then
            If fv IsNot Nothing Then
                o = fv.Value
                If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
                    o = o.Items
                    If o IsNot Nothing Then
                        Dim list As New Global.System.Collections.Generic.List(Of UNAFFILIATEDADDITIONALINFORMATION_DATAITEM)
                        For Each o_item As Global.System.Object In o
                            Dim di As New UNAFFILIATEDADDITIONALINFORMATION_DATAITEM()

                            di.SetValues(CType(o_item, Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem))
                            list.Add(di)
                        Next
                        o = list.ToArray
                        Me.UNAFFILIATEDADDITIONALINFORMATION = CType(o, UNAFFILIATEDADDITIONALINFORMATION_DATAITEM())
                    End If
                End If
            End If
        End If
        o = Nothing
        fv = Nothing
        If dfi.TryGetValue("EDUCATIONALINVOLVEMENT", fv) Then
            If fv IsNot Nothing Then
                o = fv.Value
                If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
                    o = o.Items
                    If o IsNot Nothing Then
                        Dim list As New Global.System.Collections.Generic.List(Of EDUCATIONALINVOLVEMENT_DATAITEM)
                        For Each o_item As Global.System.Object In o
                            Dim di As New EDUCATIONALINVOLVEMENT_DATAITEM()

                            di.SetValues(CType(o_item, Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem))
                            list.Add(di)
                        Next
                        o = list.ToArray
                        Me.EDUCATIONALINVOLVEMENT = CType(o, EDUCATIONALINVOLVEMENT_DATAITEM())
                    End If
                End If
            End If
        End If
        o = Nothing
        fv = Nothing
        ' EDUCATIONALHISTORY_DATEGRADUATED and EDUCATIONALHISTORY_DATELEFT are read independently.
        ' No ordering between them, or against EDUCATIONALHISTORY_STARTDATE, is checked.
        If dfi.TryGetValue("EDUCATIONALHISTORY_DATEGRADUATED", fv) Then
            If fv IsNot Nothing Then
                o = fv.Value
                If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
                    If TypeOf o Is String Then
                        Me.EDUCATIONALHISTORY_DATEGRADUATED = DataListUtility.DataListStringValueToFuzzyDate(CType(o, System.String))
                    Else
                        Me.EDUCATIONALHISTORY_DATEGRADUATED = CType(o, FuzzyDate)
                    End If
                End If
            End If
        End If
        o = Nothing
        fv = Nothing
        If dfi.TryGetValue("EDUCATIONALHISTORY_DATELEFT", fv) Then
            If fv IsNot Nothing Then
                o = fv.Value
                If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
                    If TypeOf o Is String Then
                        Me.EDUCATIONALHISTORY_DATELEFT = DataListUtility.DataListStringValueToFuzzyDate(CType(o, System.String))
                    Else
                        Me.EDUCATIONALHISTORY_DATELEFT = CType(o, FuzzyDate)
                    End If
                End If
            End If
        End If
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_LEVELCODEID", guid) Then
            Me.EDUCATIONALHISTORY_LEVELCODEID = guid
        End If
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_REASONCODEID", guid) Then
            Me.EDUCATIONALHISTORY_REASONCODEID = guid
        End If
        o = Nothing
        fv = Nothing
        ' Each alternate lookup row carries a type code and a free string. Two rows with the same
        ' type and string are both kept, since no deduplication is done.
        If dfi.TryGetValue("ALTERNATELOOKUPIDS", fv) Then
            If fv IsNot Nothing Then
                o = fv.Value
                If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
                    o = o.Items
                    If o IsNot Nothing Then
                        Dim list As New Global.System.Collections.Generic.List(Of ALTERNATELOOKUPIDS_DATAITEM)
                        For Each o_item As Global.System.Object In o
                            Dim di As New ALTERNATELOOKUPIDS_DATAITEM()

                            di.SetValues(CType(o_item, Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem))
                            list.Add(di)
                        Next
                        o = list.ToArray
                        Me.ALTERNATELOOKUPIDS = CType(o, ALTERNATELOOKUPIDS_DATAITEM())
                    End If
                End If
            End If
        End If
        bool = False
        If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ISPRIMARYORGANIZATION", bool) Then
            Me.PRIMARYBUSINESS_ISPRIMARYORGANIZATION = bool
        End If
        bool = False
        If dfi.TryGetValueForPropertyAssignment("ISPRIMARYORGANIZATION", bool) Then
            Me.ISPRIMARYORGANIZATION = bool
        End If
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("CONSTITUENT_SITEID", guid) Then
            Me.CONSTITUENT_SITEID = guid
        End If
        o = Nothing
        fv = Nothing
        ' The parent creates each row with New before calling its SetValues. The Unknown
        ' initializer of PAYSTAXCODE therefore applies to every loaded row, not only to rows built
        ' on the client.
        If dfi.TryGetValue("TAXDECLARATIONS", fv) Then
            If fv IsNot Nothing Then
                o = fv.Value
                If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
                    o = o.Items
                    If o IsNot Nothing Then
                        Dim list As New Global.System.Collections.Generic.List(Of TAXDECLARATIONS_DATAITEM)
                        For Each o_item As Global.System.Object In o
                            Dim di As New TAXDECLARATIONS_DATAITEM()

                            di.SetValues(CType(o_item, Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem))
                            list.Add(di)
                        Next
                        o = list.ToArray
                        Me.TAXDECLARATIONS = CType(o, TAXDECLARATIONS_DATAITEM())
                    End If
                End If
            End If
        End If
#End Region
    End Sub

    ''' <summary>
    ''' Each property is written under the key of the same name that SetValues reads. Renaming a key
    ''' on one side only means the value is dropped on the next load. o is reassigned before every
    ''' call, so no value carries over from the previous key.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataFormItem
        ' A fresh DataFormItem is created on every call, so nothing from a previous save carries
        ' into this one. The calls below run in the same fixed order each time.
        Dim dfi As New DataFormItem()
        Dim o As Object = Nothing

#Region "Generated Values"

        ' ISORGANIZATION is a non-nullable enum, so boxing it never yields Nothing. An instance
        ' that was never loaded sends Individual (0). GENDERCODE and SPOUSE_GENDERCODE likewise
        ' send Unknown (0), and EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE sends None (0).
        o = Me.ISORGANIZATION
        dfi.SetValueIfNotNull("ISORGANIZATION", o)
        o = Me.KEYNAME
        ' A String is passed as the same reference the property holds. A Nothing name reaches
        ' SetValueIfNotNull as Nothing, and an empty name reaches it as an empty string.
        dfi.SetValueIfNotNull("KEYNAME", o)
        o = Me.FIRSTNAME
        dfi.SetValueIfNotNull("FIRSTNAME", o)
        o = Me.MIDDLENAME
        dfi.SetValueIfNotNull("MIDDLENAME", o)
        o = Me.MAIDENNAME
        dfi.SetValueIfNotNull("MAIDENNAME", o)
        o = Me.NICKNAME
        dfi.SetValueIfNotNull("NICKNAME", o)
        ' Boxing a Nullable(Of Guid) that has no value gives Nothing, not a boxed Guid. An unset
        ' code ID therefore reaches SetValueIfNotNull as Nothing. The same holds for every
        ' Nullable Integer, Boolean and DateTime property below.
        o = Me.TITLECODEID
        dfi.SetValueIfNotNull("TITLECODEID", o)
        o = Me.SUFFIXCODEID
        dfi.SetValueIfNotNull("SUFFIXCODEID", o)
        ' The FuzzyDate is sent in its storage-string form. SetValues accepts strings for this key
        ' through its string branch, so an item saved from here can be loaded back through
        ' DataListStringValueToFuzzyDate.
        o = Me.BIRTHDATE.ToStorageString
        dfi.SetValueIfNotNull("BIRTHDATE", o)
        o = Me.GENDERCODE
        ' GENDERCODE goes out as a boxed GENDERCODEVALUES, while SetValues reads this key back as
        ' a Byte. Both ends rely on the enum numbers matching the stored byte.
        dfi.SetValueIfNotNull("GENDERCODE", o)
        o = Me.WEBADDRESS
        dfi.SetValueIfNotNull("WEBADDRESS", o)
        o = Me.INDUSTRYCODEID
        dfi.SetValueIfNotNull("INDUSTRYCODEID", o)
        o = Me.PARENTCORPID
        dfi.SetValueIfNotNull("PARENTCORPID", o)
        o = Me.NUMEMPLOYEES
        ' A boxed Integer is sent here. SetValues reads such a value back through its typed
        ' branch, with CType to Integer?.
        dfi.SetValueIfNotNull("NUMEMPLOYEES", o)
        o = Me.NUMSUBSIDIARIES
        dfi.SetValueIfNotNull("NUMSUBSIDIARIES", o)
        o = Me.ADDRESS_ADDRESSTYPECODEID
        dfi.SetValueIfNotNull("ADDRESS_ADDRESSTYPECODEID", o)
        o = Me.ADDRESS_COUNTRYID
        dfi.SetValueIfNotNull("ADDRESS_COUNTRYID", o)
        o = Me.ADDRESS_ADDRESSBLOCK
        dfi.SetValueIfNotNull("ADDRESS_ADDRESSBLOCK", o)
        o = Me.ADDRESS_CITY
        dfi.SetValueIfNotNull("ADDRESS_CITY", o)
        o = Me.ADDRESS_STATEID
        dfi.SetValueIfNotNull("ADDRESS_STATEID", o)
        o = Me.ADDRESS_POSTCODE
        dfi.SetValueIfNotNull("ADDRESS_POSTCODE", o)
        o = Me.ADDRESS_DONOTMAIL
        dfi.SetValueIfNotNull("ADDRESS_DONOTMAIL", o)
        o = Me.ADDRESS_COUNTYCODEID
        dfi.SetValueIfNotNull("ADDRESS_COUNTYCODEID", o)
        o = Me.ADDRESS_OMITFROMVALIDATION
        dfi.SetValueIfNotNull("ADDRESS_OMITFROMVALIDATION", o)
        o = Me.ADDRESS_CONGRESSIONALDISTRICTCODEID
        dfi.SetValueIfNotNull("ADDRESS_CONGRESSIONALDISTRICTCODEID", o)
        o = Me.ADDRESS_STATEHOUSEDISTRICTCODEID
        dfi.SetValueIfNotNull("ADDRESS_STATEHOUSEDISTRICTCODEID", o)
        o = Me.ADDRESS_STATESENATEDISTRICTCODEID
        dfi.SetValueIfNotNull("ADDRESS_STATESENATEDISTRICTCODEID", o)
        o = Me.ADDRESS_LOCALPRECINCTCODEID
        dfi.SetValueIfNotNull("ADDRESS_LOCALPRECINCTCODEID", o)
        o = Me.ADDRESS_INFOSOURCECODEID
        dfi.SetValueIfNotNull("ADDRESS_INFOSOURCECODEID", o)
        o = Me.ADDRESS_REGIONCODEID
        dfi.SetValueIfNotNull("ADDRESS_REGIONCODEID", o)
        o = Me.ADDRESS_LASTVALIDATIONATTEMPTDATE
        ' The DateTime is boxed as a plain value. Unlike the FuzzyDate and MonthDay keys, it is
        ' not turned into a storage string.
        dfi.SetValueIfNotNull("ADDRESS_LASTVALIDATIONATTEMPTDATE", o)
        o = Me.ADDRESS_VALIDATIONMESSAGE
        dfi.SetValueIfNotNull("ADDRESS_VALIDATIONMESSAGE", o)
        o = Me.ADDRESS_CERTIFICATIONDATA
        dfi.SetValueIfNotNull("ADDRESS_CERTIFICATIONDATA", o)
        o = Me.PHONES
        ' The wrapper array is turned into a DataFormItem array, and o is reassigned, so the key
        ' receives DataFormItem values rather than PHONES_DATAITEM objects. Each element must be
        ' non-Nothing, because BuildDataFormItemForSave is called on it and a Nothing element
        ' throws NullReferenceException. When PHONES is Nothing, o stays Nothing. An empty array
        ' still yields an empty DataFormItem array, which is not Nothing.
        If (Not o Is Nothing AndAlso Not o Is DBNull.Value) Then
            Dim dfia As Global.System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New Global.System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' o is Object, so the enumeration is late-bound and each element is cast to
            ' PHONES_DATAITEM at run time. An element of another type throws InvalidCastException.
            For Each di As PHONES_DATAITEM In o
                ' di is typed PHONES_DATAITEM, so this call resolves to the row's Friend builder,
                ' not to the parent's Private method of the same name.
                Dim dfi_item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = di.BuildDataFormItemForSave
                ' dfia keeps the wrapper array's order, so the element at index 2 of PHONES
                ' becomes the DataFormItem at index 2 of the saved list.
                dfia.Add(dfi_item)
            Next
            o = dfia.ToArray
        End If
        ' By this point o is either Nothing, when PHONES was never set, or a DataFormItem array.
        ' It is never the wrapper array.
        dfi.SetValueIfNotNull("PHONES", o)
        o = Me.EMAILADDRESS_EMAILADDRESSTYPECODEID
        dfi.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESSTYPECODEID", o)
        o = Me.EMAILADDRESS_EMAILADDRESS
        dfi.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESS", o)
        o = Me.CUSTOMIDENTIFIER
        dfi.SetValueIfNotNull("CUSTOMIDENTIFIER", o)
        o = Me.SEQUENCE
        ' This SEQUENCE is for the edited row itself. The SEQUENCE values of PHONES and
        ' CONSTITUENCY rows go out inside their own nested items.
        dfi.SetValueIfNotNull("SEQUENCE", o)
        o = Me.ADDRESS_CART
        dfi.SetValueIfNotNull("ADDRESS_CART", o)
        o = Me.ADDRESS_DPC
        dfi.SetValueIfNotNull("ADDRESS_DPC", o)
        o = Me.ADDRESS_LOT
        dfi.SetValueIfNotNull("ADDRESS_LOT", o)
        o = Me.ADDRESS_STARTDATE.ToStorageString
        dfi.SetValueIfNotNull("ADDRESS_STARTDATE", o)
        o = Me.ADDRESS_ENDDATE.ToStorageString
        dfi.SetValueIfNotNull("ADDRESS_ENDDATE", o)
        o = Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID
        dfi.SetValueIfNotNull("PRIMARYADDRESSEE_NAMEFORMATTYPECODEID", o)
        o = Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID
        dfi.SetValueIfNotNull("PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID", o)
        o = Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID
        dfi.SetValueIfNotNull("PRIMARYSALUTATION_NAMEFORMATTYPECODEID", o)
        o = Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID
        dfi.SetValueIfNotNull("PRIMARYSALUTATION_NAMEFORMATFUNCTIONID", o)
        o = Me.ISDECEASED
        dfi.SetValueIfNotNull("ISDECEASED", o)
        ' DECEASEDDATE is converted the same way as BIRTHDATE whether or not ISDECEASED is True.
        ' The save never consults ISDECEASED.
        o = Me.DECEASEDDATE.ToStorageString
        dfi.SetValueIfNotNull("DECEASEDDATE", o)
        o = Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID", o)
        o = Me.EDUCATIONALHISTORY_ISPRIMARYRECORD
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_ISPRIMARYRECORD", o)
        ' The enum is boxed as itself, but SetValues reads this key back as a Byte, so its values
        ' must stay within 0 to 255.
        o = Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE", o)
        o = Me.EDUCATIONALHISTORY_CLASSOF
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_CLASSOF", o)
        o = Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID", o)
        o = Me.EDUCATIONALHISTORY_STARTDATE.ToStorageString
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_STARTDATE", o)
        o = Me.SPOUSEID
        dfi.SetValueIfNotNull("SPOUSEID", o)
        o = Me.SPOUSE_RELATIONSHIPTYPECODEID
        dfi.SetValueIfNotNull("SPOUSE_RELATIONSHIPTYPECODEID", o)
        o = Me.SPOUSE_RECIPROCALTYPECODEID
        dfi.SetValueIfNotNull("SPOUSE_RECIPROCALTYPECODEID", o)
        o = Me.SPOUSE_KEYNAME
        dfi.SetValueIfNotNull("SPOUSE_KEYNAME", o)
        o = Me.SPOUSE_FIRSTNAME
        dfi.SetValueIfNotNull("SPOUSE_FIRSTNAME", o)
        o = Me.SPOUSE_MIDDLENAME
        dfi.SetValueIfNotNull("SPOUSE_MIDDLENAME", o)
        o = Me.SPOUSE_MAIDENNAME
        dfi.SetValueIfNotNull("SPOUSE_MAIDENNAME", o)
        o = Me.SPOUSE_NICKNAME
        dfi.SetValueIfNotNull("SPOUSE_NICKNAME", o)
        o = Me.SPOUSE_TITLECODEID
        dfi.SetValueIfNotNull("SPOUSE_TITLECODEID", o)
        o = Me.SPOUSE_SUFFIXCODEID
        dfi.SetValueIfNotNull("SPOUSE_SUFFIXCODEID", o)
        o = Me.SPOUSE_GENDERCODE
        dfi.SetValueIfNotNull("SPOUSE_GENDERCODE", o)
        o = Me.SPOUSE_BIRTHDATE.ToStorageString
        dfi.SetValueIfNotNull("SPOUSE_BIRTHDATE", o)
        o = Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID
        dfi.SetValueIfNotNull("SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID", o)
        o = Me.SPOUSE_EMAILADDRESS_EMAILADDRESS
        dfi.SetValueIfNotNull("SPOUSE_EMAILADDRESS_EMAILADDRESS", o)
        o = Me.SPOUSE_COPY_ADDRESS
        dfi.SetValueIfNotNull("SPOUSE_COPY_ADDRESS", o)
        o = Me.SPOUSE_COPY_PHONENUMBER
        dfi.SetValueIfNotNull("SPOUSE_COPY_PHONENUMBER", o)
        o = Me.SPOUSE_COPY_EMAILADDRESS
        dfi.SetValueIfNotNull("SPOUSE_COPY_EMAILADDRESS", o)
        o = Me.PRIMARYBUSINESSID
        dfi.SetValueIfNotNull("PRIMARYBUSINESSID", o)
        o = Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_RELATIONSHIPTYPECODEID", o)
        o = Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_RECIPROCALTYPECODEID", o)
        o = Me.PRIMARYBUSINESS_KEYNAME
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_KEYNAME", o)
        o = Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_PHONE_PHONETYPECODEID", o)
        o = Me.PRIMARYBUSINESS_PHONE_NUMBER
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_PHONE_NUMBER", o)
        o = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID", o)
        o = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS", o)
        o = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID", o)
        o = Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_COUNTRYID", o)
        o = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK", o)
        o = Me.PRIMARYBUSINESS_ADDRESS_CITY
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_CITY", o)
        o = Me.PRIMARYBUSINESS_ADDRESS_STATEID
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_STATEID", o)
        o = Me.PRIMARYBUSINESS_ADDRESS_POSTCODE
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_POSTCODE", o)
        o = Me.PRIMARYBUSINESS_ADDRESS_CART
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_CART", o)
        o = Me.PRIMARYBUSINESS_ADDRESS_DPC
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_DPC", o)
        o = Me.PRIMARYBUSINESS_ADDRESS_LOT
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_LOT", o)
        o = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_DONOTMAIL", o)
        o = Me.PRIMARYBUSINESS_INDUSTRYCODEID
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_INDUSTRYCODEID", o)
        o = Me.PRIMARYBUSINESS_NUMEMPLOYEES
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_NUMEMPLOYEES", o)
        o = Me.PRIMARYBUSINESS_NUMSUBSIDIARIES
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_NUMSUBSIDIARIES", o)
        o = Me.PRIMARYBUSINESS_WEBADDRESS
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_WEBADDRESS", o)
        o = Me.PRIMARYBUSINESS_PARENTCORPID
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_PARENTCORPID", o)
        o = Me.CONSTITUENCY
        If (Not o Is Nothing AndAlso Not o Is DBNull.Value) Then
            Dim dfia As Global.System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New Global.System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            For Each di As CONSTITUENCY_DATAITEM In o
                ' The nested builder is Friend, so this parent in the same assembly can call it,
                ' while code outside the assembly cannot.
                Dim dfi_item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = di.BuildDataFormItemForSave
                dfia.Add(dfi_item)
            Next
            o = dfia.ToArray
        End If
        dfi.SetValueIfNotNull("CONSTITUENCY", o)
        o = Me.INTEREST
        If (Not o Is Nothing AndAlso Not o Is DBNull.Value) Then
            Dim dfia As Global.System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New Global.System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            For Each di As INTEREST_DATAITEM In o
                Dim dfi_item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = di.BuildDataFormItemForSave
                dfia.Add(dfi_item)
            Next
            o = dfia.ToArray
        End If
        dfi.SetValueIfNotNull("INTEREST", o)
        o = Me.CONSTIT_SECURITY_ATTRIBUTEID
        dfi.SetValueIfNotNull("CONSTIT_SECURITY_ATTRIBUTEID", o)
        o = Me.GROUPTYPEID
        dfi.SetValueIfNotNull("GROUPTYPEID", o)
        ' GROUPSTARTDATE is sent as a boxed Nullable(Of DateTime). An unset date goes out as
        ' Nothing.
        o = Me.GROUPSTARTDATE
        dfi.SetValueIfNotNull("GROUPSTARTDATE", o)
        o = Me.GROUPDESCRIPTION
        dfi.SetValueIfNotNull("GROUPDESCRIPTION", o)
        o = Me.GROUPMEMBERS
        If (Not o Is Nothing AndAlso Not o Is DBNull.Value) Then
            Dim dfia As Global.System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New Global.System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            For Each di As GROUPMEMBERS_DATAITEM In o
                Dim dfi_item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = di.BuildDataFormItemForSave
                dfia.Add(dfi_item)
            Next
            o = dfia.ToArray
        End If
        dfi.SetValueIfNotNull("GROUPMEMBERS", o)
        o = Me.ADDRESS_DONOTMAILREASONCODEID
        dfi.SetValueIfNotNull("ADDRESS_DONOTMAILREASONCODEID", o)
        o = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID", o)
        o = Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID", o)
        o = Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID", o)
        o = Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID", o)
        o = Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID", o)
        o = Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_PREFERREDCLASSYEAR", o)
        o = Me.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID", o)
        o = Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.ToStorageString
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE", o)
        o = Me.EDUCATIONALHISTORY_COMMENT
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_COMMENT", o)
        o = Me.AFFILIATEDADDITIONALINFORMATION
        If (Not o Is Nothing AndAlso Not o Is DBNull.Value) Then
            Dim dfia As Global.System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New Global.System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            For Each di As AFFILIATEDADDITIONALINFORMATION_DATAITEM In o
                Dim dfi_item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = di.BuildDataFormItemForSave
                dfia.Add(dfi_item)
            Next
            o = dfia.ToArray
        End If
        dfi.SetValueIfNotNull("AFFILIATEDADDITIONALINFORMATION", o)
        o = Me.UNAFFILIATEDADDITIONALINFORMATION
        If (Not o Is Nothing AndAlso Not o Is DBNull.Value) Then
            Dim dfia As Global.System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New Global.System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            For Each di As UNAFFILIATEDADDITIONALINFORMATION_DATAITEM In o
                Dim dfi_item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = di.BuildDataFormItemForSave
                dfia.Add(dfi_item)
            Next
            o = dfia.ToArray
        End If
        dfi.SetValueIfNotNull("UNAFFILIATEDADDITIONALINFORMATION", o)
        o = Me.EDUCATIONALINVOLVEMENT
        If (Not o Is Nothing AndAlso Not o Is DBNull.Value) Then
            Dim dfia As Global.System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New Global.System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            For Each di As EDUCATIONALINVOLVEMENT_DATAITEM In o
                Dim dfi_item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = di.BuildDataFormItemForSave
                dfia.Add(dfi_item)
            Next
            o = dfia.ToArray
        End If
        dfi.SetValueIfNotNull("EDUCATIONALINVOLVEMENT", o)
        ' EDUCATIONALHISTORY_DATEGRADUATED and EDUCATIONALHISTORY_DATELEFT are FuzzyDates sent as
        ' storage strings. The string branch of SetValues reads them back.
        o = Me.EDUCATIONALHISTORY_DATEGRADUATED.ToStorageString
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_DATEGRADUATED", o)
        o = Me.EDUCATIONALHISTORY_DATELEFT.ToStorageString
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_DATELEFT", o)
        o = Me.EDUCATIONALHISTORY_LEVELCODEID
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_LEVELCODEID", o)
        o = Me.EDUCATIONALHISTORY_REASONCODEID
        dfi.SetValueIfNotNull("EDUCATIONALHISTORY_REASONCODEID", o)
        o = Me.ALTERNATELOOKUPIDS
        If (Not o Is Nothing AndAlso Not o Is DBNull.Value) Then
            Dim dfia As Global.System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New Global.System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            For Each di As ALTERNATELOOKUPIDS_DATAITEM In o
                Dim dfi_item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = di.BuildDataFormItemForSave
                dfia.Add(dfi_item)
            Next
            o = dfia.ToArray
        End If
        dfi.SetValueIfNotNull("ALTERNATELOOKUPIDS", o)
        o = Me.PRIMARYBUSINESS_ISPRIMARYORGANIZATION
        dfi.SetValueIfNotNull("PRIMARYBUSINESS_ISPRIMARYORGANIZATION", o)
        o = Me.ISPRIMARYORGANIZATION
        dfi.SetValueIfNotNull("ISPRIMARYORGANIZATION", o)
        o = Me.CONSTITUENT_SITEID
        dfi.SetValueIfNotNull("CONSTITUENT_SITEID", o)
        o = Me.TAXDECLARATIONS
        If (Not o Is Nothing AndAlso Not o Is DBNull.Value) Then
            Dim dfia As Global.System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New Global.System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            For Each di As TAXDECLARATIONS_DATAITEM In o
                Dim dfi_item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = di.BuildDataFormItemForSave
                dfia.Add(dfi_item)
            Next
            o = dfia.ToArray
        End If
        ' TAXDECLARATIONS is the last key written. Its rows send DECLARATIONINDICATORCODE and
        ' PAYSTAXCODE as boxed enums, which never box to Nothing because neither enum is nullable.
        dfi.SetValueIfNotNull("TAXDECLARATIONS", o)
#End Region

        Return dfi
    End Function

    ''' <summary>
    ''' Used to set the properties of this object from the values of the supplied data form item.
    ''' <example>If this object is a member of a list on a parent object this can be used to populate this object with the latest version of the data form item that was just returned back from the web service via the SaveList method.
    '''<code language="vb" lang="vb">
    '''Dim result as DataFormSaveListReply = proxy.SaveList(New SaveListRequest[()](...))
    '''Dim o as MyEditFormData = Nothing
    '''For i As Integer = 0 To result.DataFormItems.Count - 1
    '''  o = DirectCast([list].Items(i), MyEditFormData)
    '''  If result.DataFormItems(i).Key Is Nothing OrElse result.DataFormItems(i).Key Is DbNull.Value Then
    '''      Throw New ApplicationException(DataListUtility.GetXmlFromDataFormItem(result.DataFormItems(i)))
    '''  End If
    '''  o.SetValuesFrom(result.DataFormItems(i))
    '''Next
    '''</code>
    '''</example>
    ''' <param name="dataFormItem">The data form item used to set the values of the properties of this object.</param>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        ' This delegates to SetValues, so the same rule holds. Keys absent from dataFormItem leave
        ' the matching properties and arrays as they were, rather than resetting them.
        Me.SetValues(dataFormItem)
    End Sub

#Region "Generated Classes"


    ''' <summary>
    ''' One row of the PHONES list. The parent's SetValues creates a fresh instance for each element
    ''' of Items, so any key an element lacks leaves the matching property at Nothing.
    ''' </summary>
    Public NotInheritable Class PHONES_DATAITEM

        ''' <summary>
        ''' ID is a Nullable Guid like the parent's code IDs, so once SetValues assigns it, only a
        ''' direct assignment of Nothing clears it. A row made on the client with New has ID
        ''' Nothing, and its builder passes that Nothing for the ID key.
        ''' </summary>
        Public Property [ID] As Global.System.Nullable(Of Global.System.Guid)
        Public Property [PHONETYPECODEID] As Global.System.Nullable(Of Global.System.Guid)
        Public Property [NUMBER] As String
        Public Property [ISPRIMARY] As Global.System.Nullable(Of Boolean)
        Public Property [SEQUENCE] As Global.System.Nullable(Of Integer)

        ''' <summary>
        ''' The row's SetValues has no null check. A Nothing element cast from Items reaches it as
        ''' Nothing and throws NullReferenceException at the first lookup, which ends the parent's
        ''' loop.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            Dim fv As DataFormFieldValue = Nothing
            Dim o As Object = Nothing
            Dim guid As Guid
            Dim str As String = Nothing
            Dim bool As Boolean

            o = Nothing
            fv = Nothing
            str = Nothing

            guid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ID", guid) Then
                Me.ID = guid
            End If
            guid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PHONETYPECODEID", guid) Then
                Me.PHONETYPECODEID = guid
            End If
            str = Nothing
            If dfi.TryGetValueForPropertyAssignment("NUMBER", str) Then
                Me.[NUMBER] = str
            End If
            ' ISPRIMARY is set only when the key is present, and stays Nothing otherwise. Nothing
            ' here checks how many phone rows have it set to True.
            bool = False
            If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", bool) Then
                Me.ISPRIMARY = bool
            End If
            o = Nothing
            fv = Nothing
            If dfi.TryGetValue("SEQUENCE", fv) Then
                If fv IsNot Nothing Then
                    o = fv.Value
                    If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
                        If TypeOf o Is String Then
                            Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CType(o, System.String))
                        Else
                            Me.SEQUENCE = CType(o, Integer?)
                        End If
                    End If
                End If
            End If

        End Sub

        ''' <summary>
        ''' Builds a fresh item from this row's five properties, under the same five key names
        ''' SetValues reads. The parent's builder calls it once per PHONES element.
        ''' </summary>
        Friend Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As New DataFormItem()
            Dim o As Object = Nothing

            o = Me.ID
            dfi.SetValueIfNotNull("ID", o)
            o = Me.PHONETYPECODEID
            dfi.SetValueIfNotNull("PHONETYPECODEID", o)
            o = Me.[NUMBER]
            dfi.SetValueIfNotNull("NUMBER", o)
            o = Me.ISPRIMARY
            dfi.SetValueIfNotNull("ISPRIMARY", o)
            o = Me.SEQUENCE
            dfi.SetValueIfNotNull("SEQUENCE", o)

            Return dfi
        End Function
    End Class


    ''' <summary>
    ''' In this row DATEFROM and DATETO are plain Nullable(Of DateTime) values, not FuzzyDate. They
    ''' are read through TryGetValueForPropertyAssignment and written back as boxed dates, with no
    ''' storage-string conversion.
    ''' </summary>
    Public NotInheritable Class CONSTITUENCY_DATAITEM

        ''' <summary>
        ''' Unlike PHONES_DATAITEM, this row has no ISPRIMARY flag. Its data is the code ID, the
        ''' date range and SEQUENCE.
        ''' </summary>
        Public Property [ID] As Global.System.Nullable(Of Global.System.Guid)
        Public Property [CONSTITUENCYCODEID] As Global.System.Nullable(Of Global.System.Guid)
        Public Property [DATEFROM] As Global.System.Nullable(Of Global.System.DateTime)
        Public Property [DATETO] As Global.System.Nullable(Of Global.System.DateTime)
        Public Property [SEQUENCE] As Global.System.Nullable(Of Integer)

        Friend Sub SetValues(ByVal dfi As DataFormItem)
            Dim fv As DataFormFieldValue = Nothing
            Dim o As Object = Nothing
            Dim guid As Guid
            ' Date? is VB shorthand for Nullable(Of DateTime). dt is declared once and reused for
            ' DATEFROM and DATETO, with no reset between the two lookups.
            Dim dt As Date?

            o = Nothing
            fv = Nothing

            guid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ID", guid) Then
                Me.ID = guid
            End If
            guid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENCYCODEID", guid) Then
                Me.CONSTITUENCYCODEID = guid
            End If
            ' Nothing here checks that DATEFROM falls before DATETO. Each is read under its own
            ' key and can be present without the other.
            If dfi.TryGetValueForPropertyAssignment("DATEFROM", dt) Then
                Me.DATEFROM = dt
            End If
            If dfi.TryGetValueForPropertyAssignment("DATETO", dt) Then
                Me.DATETO = dt
            End If
            o = Nothing
            fv = Nothing
            If dfi.TryGetValue("SEQUENCE", fv) Then
                If fv IsNot Nothing Then
                    o = fv.Value
                    If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
                        If TypeOf o Is String Then
                            Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CType(o, System.String))
                        Else
                            Me.SEQUENCE = CType(o, Integer?)
                        End If
                    End If
                End If
            End If

        End Sub

        ''' <summary>
        ''' The dates are passed as boxed Nullable(Of DateTime), and an unset date becomes Nothing.
        ''' </summary>
        Friend Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As New DataFormItem()
            Dim o As Object = Nothing

            o = Me.ID
            dfi.SetValueIfNotNull("ID", o)
            o = Me.CONSTITUENCYCODEID
            dfi.SetValueIfNotNull("CONSTITUENCYCODEID", o)
            o = Me.DATEFROM
            dfi.SetValueIfNotNull("DATEFROM", o)
            o = Me.DATETO
            dfi.SetValueIfNotNull("DATETO", o)
            o = Me.SEQUENCE
            dfi.SetValueIfNotNull("SEQUENCE", o)

            Return dfi
        End Function
    End Class


    ''' <summary>
    ''' INTEREST_DATAITEM pairs a code ID with a free-text NOTE and has no SEQUENCE. Row order is
    ''' only the order of Items on load and of the array on save.
    ''' </summary>
    Public NotInheritable Class INTEREST_DATAITEM

        Public Property [ID] As Global.System.Nullable(Of Global.System.Guid)
        Public Property [CONSTITUENTINTERESTCODEID] As Global.System.Nullable(Of Global.System.Guid)
        Public Property [NOTE] As String

        Friend Sub SetValues(ByVal dfi As DataFormItem)
            Dim fv As DataFormFieldValue = Nothing
            Dim o As Object = Nothing
            Dim guid As Guid
            Dim str As String = Nothing

            o = Nothing
            fv = Nothing

            str = Nothing

            guid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ID", guid) Then
                Me.ID = guid
            End If
            guid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTINTERESTCODEID", guid) Then
                Me.CONSTITUENTINTERESTCODEID = guid
            End If
            str = Nothing
            If dfi.TryGetValueForPropertyAssignment("NOTE", str) Then
                Me.[NOTE] = str
            End If

        End Sub

        ''' <summary>
        ''' Writes the same three key names SetValues reads, so ID, CONSTITUENTINTERESTCODEID and
        ''' NOTE keep their names on both paths.
        ''' </summary>
        Friend Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As New DataFormItem()
            Dim o As Object = Nothing

            o = Me.ID
            dfi.SetValueIfNotNull("ID", o)
            o = Me.CONSTITUENTINTERESTCODEID
            dfi.SetValueIfNotNull("CONSTITUENTINTERESTCODEID", o)
            o = Me.[NOTE]
            dfi.SetValueIfNotNull("NOTE", o)

            Return dfi
        End Function
    End Class


    ''' <summary>
    ''' Unlike the other row types, this one has no ID key. A member row carries only CONSTITUENTID
    ''' and ISPRIMARY.
    ''' </summary>
    Public NotInheritable Class GROUPMEMBERS_DATAITEM

        Public Property [CONSTITUENTID] As Global.System.Nullable(Of Global.System.Guid)
        Public Property [ISPRIMARY] As Global.System.Nullable(Of Boolean)

        ''' <summary>
        ''' Only two keys are read. An element without CONSTITUENTID yields a member row with
        ''' CONSTITUENTID Nothing, which the parent keeps like any other row.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            Dim fv As DataFormFieldValue = Nothing
            Dim o As Object = Nothing
            Dim guid As Guid
            Dim bool As Boolean

            o = Nothing
            fv = Nothing

            guid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", guid) Then
                Me.CONSTITUENTID = guid
            End If
            bool = False
            If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", bool) Then
                Me.ISPRIMARY = bool
            End If

        End Sub

        Friend Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As New DataFormItem()
            Dim o As Object = Nothing

            o = Me.CONSTITUENTID
            dfi.SetValueIfNotNull("CONSTITUENTID", o)
            o = Me.ISPRIMARY
            dfi.SetValueIfNotNull("ISPRIMARY", o)

            Return dfi
        End Function
    End Class


    ''' <summary>
    ''' Holds three catalog IDs beside ID. UNAFFILIATEDADDITIONALINFORMATION_DATAITEM holds three
    ''' code IDs under different key names.
    ''' </summary>
    Public NotInheritable Class AFFILIATEDADDITIONALINFORMATION_DATAITEM

        Public Property [ID] As Global.System.Nullable(Of Global.System.Guid)
        Public Property [ACADEMICCATALOGCOLLEGEID] As Global.System.Nullable(Of Global.System.Guid)
        Public Property [ACADEMICCATALOGDEPARTMENTID] As Global.System.Nullable(Of Global.System.Guid)
        Public Property [ACADEMICCATALOGDEGREETYPEID] As Global.System.Nullable(Of Global.System.Guid)

        ''' <summary>
        ''' Reads the four Guid keys in turn, resetting the shared guid variable before each one, so
        ''' an absent key leaves its property at Nothing on a fresh row.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            Dim fv As DataFormFieldValue = Nothing
            Dim o As Object = Nothing
            Dim guid As Guid

            o = Nothing
            fv = Nothing

            guid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ID", guid) Then
                Me.ID = guid
            End If
            guid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGCOLLEGEID", guid) Then
                Me.ACADEMICCATALOGCOLLEGEID = guid
            End If
            guid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGDEPARTMENTID", guid) Then
                Me.ACADEMICCATALOGDEPARTMENTID = guid
            End If
            guid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGDEGREETYPEID", guid) Then
                Me.ACADEMICCATALOGDEGREETYPEID = guid
            End If

        End Sub

        Friend Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As New DataFormItem()
            Dim o As Object = Nothing

            o = Me.ID
            dfi.SetValueIfNotNull("ID", o)
            o = Me.ACADEMICCATALOGCOLLEGEID
            dfi.SetValueIfNotNull("ACADEMICCATALOGCOLLEGEID", o)
            o = Me.ACADEMICCATALOGDEPARTMENTID
            dfi.SetValueIfNotNull("ACADEMICCATALOGDEPARTMENTID", o)
            o = Me.ACADEMICCATALOGDEGREETYPEID
            dfi.SetValueIfNotNull("ACADEMICCATALOGDEGREETYPEID", o)

            Return dfi
        End Function
    End Class


    ''' <summary>
    ''' Only ID shares its key name with AFFILIATEDADDITIONALINFORMATION_DATAITEM. If an item of the
    ''' other kind were loaded here, the three code-ID lookups would all miss, and at most ID would
    ''' be set.
    ''' </summary>
    Public NotInheritable Class UNAFFILIATEDADDITIONALINFORMATION_DATAITEM

        Public Property [ID] As Global.System.Nullable(Of Global.System.Guid)
        Public Property [EDUCATIONALCOLLEGECODEID] As Global.System.Nullable(Of Global.System.Guid)
        Public Property [EDUCATIONALDEPARTMENTCODEID] As Global.System.Nullable(Of Global.System.Guid)
        Public Property [EDUCATIONALDEGREETYPECODEID] As Global.System.Nullable(Of Global.System.Guid)

        Friend Sub SetValues(ByVal dfi As DataFormItem)
            Dim fv As DataFormFieldValue = Nothing
            Dim o As Object = Nothing
            Dim guid As Guid

            o = Nothing
            fv = Nothing

            guid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ID", guid) Then
                Me.ID = guid
            End If
            guid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALCOLLEGECODEID", guid) Then
                Me.EDUCATIONALCOLLEGECODEID = guid
            End If
            guid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALDEPARTMENTCODEID", guid) Then
                Me.EDUCATIONALDEPARTMENTCODEID = guid
            End If
            guid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALDEGREETYPECODEID", guid) Then
                Me.EDUCATIONALDEGREETYPECODEID = guid
            End If

        End Sub

        Friend Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As New DataFormItem()
            Dim o As Object = Nothing

            o = Me.ID
            dfi.SetValueIfNotNull("ID", o)
            o = Me.EDUCATIONALCOLLEGECODEID
            dfi.SetValueIfNotNull("EDUCATIONALCOLLEGECODEID", o)
            o = Me.EDUCATIONALDEPARTMENTCODEID
            dfi.SetValueIfNotNull("EDUCATIONALDEPARTMENTCODEID", o)
            o = Me.EDUCATIONALDEGREETYPECODEID
            dfi.SetValueIfNotNull("EDUCATIONALDEGREETYPECODEID", o)

            Return dfi
        End Function
    End Class


    Public NotInheritable Class EDUCATIONALINVOLVEMENT_DATAITEM

        Public Property [ID] As Global.System.Nullable(Of Global.System.Guid)
        Public Property [EDUCATIONALINVOLVEMENTTYPECODEID] As Global.System.Nullable(Of Global.System.Guid)
        Public Property [EDUCATIONALINVOLVEMENTNAMEID] As Global.System.Nullable(Of Global.System.Guid)
        ''' <summary>
        ''' Here DATEFROM and DATETO are FuzzyDate, unlike the DateTime pair in
        ''' CONSTITUENCY_DATAITEM. They are read from either a string or a FuzzyDate, and written
        ''' back through ToStorageString.
        ''' </summary>
        Public Property [DATEFROM] As FuzzyDate
        Public Property [DATETO] As FuzzyDate
        Public Property [EDUCATIONALINSTITUTIONID] As Global.System.Nullable(Of Global.System.Guid)
        Public Property [COMMENT] As String
        Public Property [EDUCATIONALINVOLVEMENTAWARDCODEID] As Global.System.Nullable(Of Global.System.Guid)

        ''' <summary>
        ''' Reads eight keys. Three Guid keys come first, then the two FuzzyDate keys through the
        ''' string-or-typed branch, and last the institution ID, the comment and the award code ID.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            Dim ua As Global.System.Nullable(Of DateTime)
            Dim fv As DataFormFieldValue = Nothing
            Dim o As Object = Nothing
            Dim guid As Guid
            Dim str As String = Nothing

            o = Nothing
            fv = Nothing
            str = Nothing

            guid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ID", guid) Then
                Me.ID = guid
            End If
            guid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALINVOLVEMENTTYPECODEID", guid) Then
                Me.EDUCATIONALINVOLVEMENTTYPECODEID = guid
            End If
            guid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALINVOLVEMENTNAMEID", guid) Then
                Me.EDUCATIONALINVOLVEMENTNAMEID = guid
            End If
            o = Nothing
            fv = Nothing
            If dfi.TryGetValue("DATEFROM", fv) Then
                If fv IsNot Nothing Then
                    o = fv.Value
                    If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
                        If TypeOf o Is String Then
                            Me.DATEFROM = DataListUtility.DataListStringValueToFuzzyDate(CType(o, System.String))
                        Else
                            ' As in the parent, a value that is neither String nor castable to
                            ' FuzzyDate throws InvalidCastException here. The parent's loop then
                            ' ends before EDUCATIONALINVOLVEMENT is replaced.
                            Me.DATEFROM = CType(o, FuzzyDate)
                        End If
                    End If
                End If
            End If
            o = Nothing
            fv = Nothing
            If dfi.TryGetValue("DATETO", fv) Then
                If fv IsNot Nothing Then
                    o = fv.Value
                    If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
                        If TypeOf o Is String Then
                            Me.DATETO = DataListUtility.DataListStringValueToFuzzyDate(CType(o, System.String))
                        Else
                            Me.DATETO = CType(o, FuzzyDate)
                        End If
                    End If
                End If
            End If
            guid = Guid.Empty
            ' This row's EDUCATIONALINSTITUTIONID is separate from the parent's
            ' EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID. Nothing copies one into the other.
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALINSTITUTIONID", guid) Then
                Me.EDUCATIONALINSTITUTIONID = guid
            End If
            str = Nothing
            If dfi.TryGetValueForPropertyAssignment("COMMENT", str) Then
                Me.[COMMENT] = str
            End If
            guid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALINVOLVEMENTAWARDCODEID", guid) Then
                Me.EDUCATIONALINVOLVEMENTAWARDCODEID = guid
            End If

        End Sub

        Friend Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As New DataFormItem()
            Dim o As Object = Nothing

            o = Me.ID
            dfi.SetValueIfNotNull("ID", o)
            o = Me.EDUCATIONALINVOLVEMENTTYPECODEID
            dfi.SetValueIfNotNull("EDUCATIONALINVOLVEMENTTYPECODEID", o)
            o = Me.EDUCATIONALINVOLVEMENTNAMEID
            dfi.SetValueIfNotNull("EDUCATIONALINVOLVEMENTNAMEID", o)
            ' FuzzyDate values are written as storage strings, which the string branch of
            ' SetValues reads back.
            o = Me.DATEFROM.ToStorageString
            dfi.SetValueIfNotNull("DATEFROM", o)
            o = Me.DATETO.ToStorageString
            dfi.SetValueIfNotNull("DATETO", o)
            o = Me.EDUCATIONALINSTITUTIONID
            dfi.SetValueIfNotNull("EDUCATIONALINSTITUTIONID", o)
            o = Me.[COMMENT]
            dfi.SetValueIfNotNull("COMMENT", o)
            o = Me.EDUCATIONALINVOLVEMENTAWARDCODEID
            dfi.SetValueIfNotNull("EDUCATIONALINVOLVEMENTAWARDCODEID", o)

            Return dfi
        End Function
    End Class


    ''' <summary>
    ''' ALTERNATELOOKUPID is a free string, while ID and ALTERNATELOOKUPIDTYPECODEID are Guids.
    ''' </summary>
    Public NotInheritable Class ALTERNATELOOKUPIDS_DATAITEM

        Public Property [ID] As Global.System.Nullable(Of Global.System.Guid)
        Public Property [ALTERNATELOOKUPIDTYPECODEID] As Global.System.Nullable(Of Global.System.Guid)
        Public Property [ALTERNATELOOKUPID] As String

        ''' <summary>
        ''' Reads ID, ALTERNATELOOKUPIDTYPECODEID and ALTERNATELOOKUPID. The string is stored as
        ''' given, with no trimming and no uniqueness check across rows.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            Dim fv As DataFormFieldValue = Nothing
            Dim o As Object = Nothing
            Dim guid As Guid
            Dim str As String = Nothing

            o = Nothing
            fv = Nothing

            str = Nothing

            guid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ID", guid) Then
                Me.ID = guid
            End If
            guid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPIDTYPECODEID", guid) Then
                Me.ALTERNATELOOKUPIDTYPECODEID = guid
            End If
            str = Nothing
            If dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPID", str) Then
                Me.ALTERNATELOOKUPID = str
            End If

        End Sub

        Friend Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As New DataFormItem()
            Dim o As Object = Nothing

            o = Me.ID
            dfi.SetValueIfNotNull("ID", o)
            o = Me.ALTERNATELOOKUPIDTYPECODEID
            dfi.SetValueIfNotNull("ALTERNATELOOKUPIDTYPECODEID", o)
            o = Me.ALTERNATELOOKUPID
            dfi.SetValueIfNotNull("ALTERNATELOOKUPID", o)

            Return dfi
        End Function
    End Class


    ''' <summary>
    ''' This is the only row type that declares its own enums and gives properties initial values,
    ''' so a row built with New does not begin with every property at its type default.
    ''' </summary>
    Public NotInheritable Class TAXDECLARATIONS_DATAITEM

        ''' <summary>
        ''' Written = 0, Oral = 1 and Internet = 2, by declaration order. The incoming byte is cast
        ''' to this type without a range check.
        ''' </summary>
        Public Enum DECLARATIONINDICATORCODEVALUES As Integer
            [Written]
            [Oral]
            [Internet]
        End Enum
        ''' <summary>
        ''' SetValues reads this code as a Byte, and the values No = 0, Yes = 1 and Unknown = 2
        ''' follow declaration order. Reordering the members changes the meaning of the stored
        ''' codes.
        ''' </summary>
        Public Enum PAYSTAXCODEVALUES As Integer
            [No]
            [Yes]
            [Unknown]
        End Enum
        Public Property [ID] As Global.System.Nullable(Of Global.System.Guid)
        Public Property [CHARITYCLAIMREFERENCENUMBERID] As Global.System.Nullable(Of Global.System.Guid)
        ''' <summary>
        ''' The three declaration dates are plain Nullable(Of DateTime) values. Nothing here checks
        ''' that DECLARATIONSTARTS comes before DECLARATIONENDS or relates either to
        ''' DECLARATIONMADE.
        ''' </summary>
        Public Property [DECLARATIONMADE] As Global.System.Nullable(Of Global.System.DateTime)
        Public Property [DECLARATIONSTARTS] As Global.System.Nullable(Of Global.System.DateTime)
        Public Property [DECLARATIONENDS] As Global.System.Nullable(Of Global.System.DateTime)
        ''' <summary>
        ''' The initializer Written is value 0, the same as the enum's type default, so an unloaded
        ''' row sends Written either way.
        ''' </summary>
        Public Property [DECLARATIONINDICATORCODE] As DECLARATIONINDICATORCODEVALUES = DECLARATIONINDICATORCODEVALUES.[Written]
        Public Property [DECLARATIONSOURCECODEID] As Global.System.Nullable(Of Global.System.Guid)
        ''' <summary>
        ''' PAYSTAXCODE starts at Unknown (2), not at the type default No (0). A declaration row
        ''' built on the client without being loaded therefore sends Unknown. A loaded row takes
        ''' whatever byte the item supplies for this key.
        ''' </summary>
        Public Property [PAYSTAXCODE] As PAYSTAXCODEVALUES = PAYSTAXCODEVALUES.[Unknown]

        ''' <summary>
        ''' Reads eight keys. The two enum keys go through byteEnum, which is reset to 0 before
        ''' each, and the three dates go through ua.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            ' ua serves all three declaration dates in turn, with no reset between the lookups.
            Dim ua As Global.System.Nullable(Of DateTime)
            Dim fv As DataFormFieldValue = Nothing
            Dim o As Object = Nothing
            Dim guid As Guid
            Dim byteEnum As Byte = 0

            o = Nothing
            fv = Nothing

            guid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ID", guid) Then
                Me.ID = guid
            End If
            guid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("CHARITYCLAIMREFERENCENUMBERID", guid) Then
                Me.CHARITYCLAIMREFERENCENUMBERID = guid
            End If
            If dfi.TryGetValueForPropertyAssignment("DECLARATIONMADE", ua) Then
                Me.DECLARATIONMADE = ua
            End If
            If dfi.TryGetValueForPropertyAssignment("DECLARATIONSTARTS", ua) Then
                Me.DECLARATIONSTARTS = ua
            End If
            If dfi.TryGetValueForPropertyAssignment("DECLARATIONENDS", ua) Then
                Me.DECLARATIONENDS = ua
            End If
            byteEnum = 0
            ' The same unchecked Byte cast as in the parent applies. A byte of 3 becomes
            ' DECLARATIONINDICATORCODEVALUES 3, which has no named member.
            If dfi.TryGetValueForPropertyAssignment("DECLARATIONINDICATORCODE", byteEnum) Then
                Me.DECLARATIONINDICATORCODE = CType(byteEnum, DECLARATIONINDICATORCODEVALUES)
            End If
            guid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("DECLARATIONSOURCECODEID", guid) Then
                Me.DECLARATIONSOURCECODEID = guid
            End If
            byteEnum = 0
            ' When the key is absent, PAYSTAXCODE keeps its initializer value, Unknown, rather
            ' than falling to 0.
            If dfi.TryGetValueForPropertyAssignment("PAYSTAXCODE", byteEnum) Then
                Me.PAYSTAXCODE = CType(byteEnum, PAYSTAXCODEVALUES)
            End If

        End Sub

        ''' <summary>
        ''' Both enum keys are written as boxed enums and read back by SetValues as Bytes. The
        ''' declaration order of DECLARATIONINDICATORCODEVALUES and PAYSTAXCODEVALUES therefore
        ''' fixes the numbers on both paths.
        ''' </summary>
        Friend Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As New DataFormItem()
            Dim o As Object = Nothing

            o = Me.ID
            dfi.SetValueIfNotNull("ID", o)
            o = Me.CHARITYCLAIMREFERENCENUMBERID
            dfi.SetValueIfNotNull("CHARITYCLAIMREFERENCENUMBERID", o)
            o = Me.DECLARATIONMADE
            dfi.SetValueIfNotNull("DECLARATIONMADE", o)
            o = Me.DECLARATIONSTARTS
            dfi.SetValueIfNotNull("DECLARATIONSTARTS", o)
            o = Me.DECLARATIONENDS
            dfi.SetValueIfNotNull("DECLARATIONENDS", o)
            o = Me.DECLARATIONINDICATORCODE
            dfi.SetValueIfNotNull("DECLARATIONINDICATORCODE", o)
            o = Me.DECLARATIONSOURCECODEID
            dfi.SetValueIfNotNull("DECLARATIONSOURCECODEID", o)
            o = Me.PAYSTAXCODE
            dfi.SetValueIfNotNull("PAYSTAXCODE", o)

            Return dfi
        End Function
    End Class


    ''' <summary>
    ''' None = 0, Currently_Attending = 1, Incomplete = 2 and Graduated = 3, by declaration order.
    ''' An unset status is sent as None, because the property is not nullable.
    ''' </summary>
    Public Enum EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES As Integer
        [None]
        Currently_Attending
        Incomplete
        Graduated
    End Enum

    ''' <summary>
    ''' SPOUSE_GENDERCODEVALUES repeats these members with the same values, but the two are distinct
    ''' types. Copying a gender between the constituent and the spouse therefore needs an explicit
    ''' conversion.
    ''' </summary>
    Public Enum GENDERCODEVALUES As Integer
        [Unknown]
        Male
        [Female]
    End Enum

    ''' <summary>
    ''' The members take the implicit values 0, 1, 2 and 3 in declaration order. SetValues casts the
    ''' incoming byte straight to this type, so reordering or inserting members changes what each
    ''' stored number means. Every value must also stay within 0 to 255 to be readable as a Byte.
    ''' </summary>
    Public Enum ISORGANIZATIONVALUES As Integer
        [Individual]
        Organization
        Household
        Constituent_Group
    End Enum

    ''' <summary>
    ''' Used only by SPOUSE_GENDERCODE. By declaration order Unknown is 0, Male is 1 and Female is
    ''' 2, and the value is read from a Byte and cast without a range check.
    ''' </summary>
    Public Enum SPOUSE_GENDERCODEVALUES As Integer
        [Unknown]
        Male
        [Female]
    End Enum



#End Region

End Class
End Namespace
