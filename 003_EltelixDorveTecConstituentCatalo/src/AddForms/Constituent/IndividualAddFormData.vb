' Holds the field values of the add form for an individual constituent: names, title, suffix and
' marital codes, gender, birth date, pictures, one address, phone and email, address-validation
' details, and two country lists. Values come in as a DataFormItem, either from a load reply,
' handed in directly, or given as an XML string. SetValues copies each field it finds into a typed
' property, converting string forms where needed. ToDataFormItem goes the other way through
' BuildDataFormItemForSave. Every constructor sets the same defaults before loading, so any field
' missing from the input keeps its default.
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Namespace AddForms.Constituent
<System.CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")> _
Public NotInheritable Class IndividualAddFormData
    Inherits AddFormData

#Region "Constructors"
    ''' <summary>
    ''' Sets only the defaults. GENDERCODE is Unknown, ORIGINCODE is User, CERTIFICATIONDATA is 0
    ''' and the three flags are False. BIRTHDATE is converted from the eight-zero string through
    ''' FuzzyDate's conversion. Every other property starts as Nothing.
    ''' </summary>
    Public Sub New()
        Me.GENDERCODE = GENDERCODEVALUES.Unknown
        Me.BIRTHDATE = CType("00000000", FuzzyDate)
        Me.ADDRESS_DONOTMAIL = False
        Me.SKIP_ADDING_SECURITYGROUPS = False
        Me.OMITFROMVALIDATION = False
        Me.CERTIFICATIONDATA = 0
        Me.SKIP_ADDING_SITES = False
        Me.ORIGINCODE = ORIGINCODEVALUES.User
    End Sub

    ''' <summary>
    ''' Builds from a load reply. If the reply or its DataFormItem is Nothing, the object keeps only
    ''' the defaults and no error is raised. The request argument is not read.
    ''' </summary>
    Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
        Me.GENDERCODE = GENDERCODEVALUES.Unknown
        Me.BIRTHDATE = CType("00000000", FuzzyDate)
        Me.ADDRESS_DONOTMAIL = False
        Me.SKIP_ADDING_SECURITYGROUPS = False
        Me.OMITFROMVALIDATION = False
        Me.CERTIFICATIONDATA = 0
        Me.SKIP_ADDING_SITES = False
        Me.ORIGINCODE = ORIGINCODEVALUES.User
        If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
            Me.SetValues(reply.DataFormItem)
        End If
    End Sub

    ''' <summary>
    ''' Sets the defaults and then loads from dfi. A Nothing dfi is allowed, because SetValues
    ''' returns at once and the defaults stay.
    ''' </summary>
    Public Sub New(ByVal dfi As DataFormItem)
        Me.GENDERCODE = GENDERCODEVALUES.Unknown
        Me.BIRTHDATE = CType("00000000", FuzzyDate)
        Me.ADDRESS_DONOTMAIL = False
        Me.SKIP_ADDING_SECURITYGROUPS = False
        Me.OMITFROMVALIDATION = False
        Me.CERTIFICATIONDATA = 0
        Me.SKIP_ADDING_SITES = False
        Me.ORIGINCODE = ORIGINCODEVALUES.User
        Me.SetValues(dfi)
    End Sub

    ''' <summary>
    ''' Sets the defaults first so that they are in place for any field that the XML string does not
    ''' supply. The string is then passed to the String overload of SetValuesFromDataFormItem.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As System.String)
        Me.GENDERCODE = GENDERCODEVALUES.Unknown
        Me.BIRTHDATE = CType("00000000", FuzzyDate)
        Me.ADDRESS_DONOTMAIL = False
        Me.SKIP_ADDING_SECURITYGROUPS = False
        Me.OMITFROMVALIDATION = False
        Me.CERTIFICATIONDATA = 0
        Me.SKIP_ADDING_SITES = False
        Me.ORIGINCODE = ORIGINCODEVALUES.User
        Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

#End Region
#Region "Persistent Properties"
    Public Property LASTNAME As System.String
    Public Property FIRSTNAME As System.String
    Public Property MIDDLENAME As System.String
    Public Property MAIDENNAME As System.String
    Public Property NICKNAME As System.String
    Public Property MARITALSTATUSCODEID As System.Nullable(Of System.Guid)
    Public Property TITLECODEID As System.Nullable(Of System.Guid)
    Public Property TITLE2CODEID As System.Nullable(Of System.Guid)
    Public Property SUFFIXCODEID As System.Nullable(Of System.Guid)
    Public Property SUFFIX2CODEID As System.Nullable(Of System.Guid)
    Public Property GENDERCODE As GENDERCODEVALUES
    Public Property BIRTHDATE As FuzzyDate
    Public Property PICTURE As System.Byte()
    Public Property PICTURETHUMBNAIL As System.Byte()
    Public Property WEBADDRESS As System.String
    Public Property ADDRESS_ADDRESSTYPECODEID As System.Nullable(Of System.Guid)
    Public Property ADDRESS_COUNTRYID As System.Nullable(Of System.Guid)
    Public Property ADDRESS_ADDRESSBLOCK As System.String
    Public Property ADDRESS_CITY As System.String
    Public Property ADDRESS_STATEID As System.Nullable(Of System.Guid)
    Public Property ADDRESS_POSTCODE As System.String
    ''' <summary>
    ''' This and the other nullable flags start at False from the constructors, not at Nothing. As a
    ''' result, BuildDataFormItemForSave writes a value for each of them unless a caller sets it
    ''' back to Nothing.
    ''' </summary>
    Public Property ADDRESS_DONOTMAIL As System.Nullable(Of System.Boolean)
    Public Property ADDRESS_DONOTMAILREASONCODEID As System.Nullable(Of System.Guid)
    Public Property PHONE_PHONETYPECODEID As System.Nullable(Of System.Guid)
    Public Property PHONE_NUMBER As System.String
    Public Property EMAILADDRESS_EMAILADDRESSTYPECODEID As System.Nullable(Of System.Guid)
    Public Property EMAILADDRESS_EMAILADDRESS As System.String
    Public Property SKIP_ADDING_SECURITYGROUPS As System.Nullable(Of System.Boolean)
    ''' <summary>
    ''' A public field, not a property. It stays Nothing unless the loaded item carries a
    ''' ZIPLOOKUPCOUNTRIES collection, and BuildDataFormItemForSave does not write it back.
    ''' </summary>
    Public ZIPLOOKUPCOUNTRIES As ZIPLOOKUPCOUNTRIES_DATAITEM()
    Public Property JOBTITLE As System.String
    Public Property OMITFROMVALIDATION As System.Nullable(Of System.Boolean)
    Public Property DPC As System.String
    Public Property CART As System.String
    Public Property LOT As System.String
    Public Property COUNTYCODEID As System.Nullable(Of System.Guid)
    Public Property CONGRESSIONALDISTRICTCODEID As System.Nullable(Of System.Guid)
    Public Property LASTVALIDATIONATTEMPTDATE As System.Nullable(Of Date)
    Public Property VALIDATIONMESSAGE As System.String
    ''' <summary>
    ''' Defaults to 0. On load it accepts either a string, converted through
    ''' DataListStringValueToInt, or a value that is cast directly.
    ''' </summary>
    Public Property CERTIFICATIONDATA As System.Nullable(Of System.Int32)
    ''' <summary>
    ''' Like ZIPLOOKUPCOUNTRIES, this is a public array field that SetValues fills and
    ''' BuildDataFormItemForSave does not emit.
    ''' </summary>
    Public VALIDATIONCOUNTRIES As VALIDATIONCOUNTRIES_DATAITEM()
    Public Property SKIP_ADDING_SITES As System.Nullable(Of System.Boolean)
    Public Property INFOSOURCECODEID As System.Nullable(Of System.Guid)
    Public Property ORIGINCODE As ORIGINCODEVALUES
#End Region
#Region "Form Stuff"
    ''' <summary>
    ''' Ties this data to the individual add form by returning that form's SpecId, so the form
    ''' instance is known without any stored state.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
        Get
            Return Constituent.IndividualAddForm.SpecId
        End Get
    End Property
#End Region
#Region "ToDataFormItem"
    ''' <summary>
    ''' Produces the item to save by delegating to BuildDataFormItemForSave, which holds all the
    ''' per-field mapping.
    ''' </summary>
    Public Overrides Function ToDataFormItem() As DataFormItem
        Return Me.BuildDataFormItemForSave()
    End Function
#End Region
#Region "SetValues and BuildDataFormItemForSave"
    ''' <summary>
    ''' Copies each known key from dfi into its property. A property is assigned only when the
    ''' lookup succeeds, so a missing key leaves the current value in place, whether that is a
    ''' default or an earlier load. The temporaries are reset before each key so a value from the
    ''' previous field cannot leak into the next one. A Nothing dfi returns at once and changes
    ''' nothing.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
        If (dfi Is Nothing) Then Return
        Dim tmpValue As Object = Nothing
        Dim dfv As DataFormFieldValue = Nothing
        Dim stringTmp As String = Nothing
        stringTmp = Nothing
        If dfi.TryGetValueForPropertyAssignment("LASTNAME", stringTmp) Then
            Me.LASTNAME = stringTmp
        End If
        stringTmp = Nothing
        If dfi.TryGetValueForPropertyAssignment("FIRSTNAME", stringTmp) Then
            Me.FIRSTNAME = stringTmp
        End If
        stringTmp = Nothing
        If dfi.TryGetValueForPropertyAssignment("MIDDLENAME", stringTmp) Then
            Me.MIDDLENAME = stringTmp
        End If
        stringTmp = Nothing
        If dfi.TryGetValueForPropertyAssignment("MAIDENNAME", stringTmp) Then
            Me.MAIDENNAME = stringTmp
        End If
        stringTmp = Nothing
        If dfi.TryGetValueForPropertyAssignment("NICKNAME", stringTmp) Then
            Me.NICKNAME = stringTmp
        End If
        ' Code IDs are read into a plain Guid and then stored into the nullable property. After a
        ' successful lookup the property therefore holds a value, never Nothing.
        Dim guidTmp As Guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("MARITALSTATUSCODEID", guidTmp) Then
            Me.MARITALSTATUSCODEID = guidTmp
        End If
        guidTmp = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("TITLECODEID", guidTmp) Then
            Me.TITLECODEID = guidTmp
        End If
        guidTmp = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("TITLE2CODEID", guidTmp) Then
            Me.TITLE2CODEID = guidTmp
        End If
        guidTmp = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("SUFFIXCODEID", guidTmp) Then
            Me.SUFFIXCODEID = guidTmp
        End If
        guidTmp = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("SUFFIX2CODEID", guidTmp) Then
            Me.SUFFIX2CODEID = guidTmp
        End If
        ' The gender is read as a Byte and cast to the enum without a range check. For example, 2
        ' becomes Female, while a value such as 5 is kept as an unnamed enum value.
        Dim enumTmp As Byte = 0
        If dfi.TryGetValueForPropertyAssignment("GENDERCODE", enumTmp) Then
            Me.GENDERCODE = CType(enumTmp, GENDERCODEVALUES)
        End If
        tmpValue = Nothing
        dfv = Nothing
        ' The birth date may arrive as a string, which DataListStringValueToFuzzyDate converts, or
        ' as a FuzzyDate, which is cast. A Nothing or DBNull value leaves the default birth date
        ' untouched.
        If dfi.TryGetValue("BIRTHDATE", dfv) Then
            If dfv IsNot Nothing Then
                tmpValue = dfv.Value
                If tmpValue IsNot Nothing AndAlso tmpValue IsNot DBNull.Value Then
                    If TypeOf tmpValue Is String Then
                        Me.BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(tmpValue, String))
                    Else
                        Me.BIRTHDATE = CType(tmpValue, FuzzyDate)
                    End If
                End If
            End If
        End If
        tmpValue = Nothing
        dfv = Nothing
        ' A string picture is decoded by DataListStringValueToByteArray, and any other value is
        ' cast to a byte array. Nothing and DBNull keep the current picture.
        If dfi.TryGetValue("PICTURE", dfv) Then
            If dfv IsNot Nothing Then
                tmpValue = dfv.Value
                If tmpValue IsNot Nothing AndAlso tmpValue IsNot DBNull.Value Then
                    If TypeOf tmpValue Is String Then
                        Me.PICTURE = DataListUtility.DataListStringValueToByteArray(CType(tmpValue, String))
                    Else
                        Me.PICTURE = CType(tmpValue, System.Byte())
                    End If
                End If
            End If
        End If
        tmpValue = Nothing
        dfv = Nothing
        ' The thumbnail is handled the same way as PICTURE, through the same string-to-bytes
        ' helper.
        If dfi.TryGetValue("PICTURETHUMBNAIL", dfv) Then
            If dfv IsNot Nothing Then
                tmpValue = dfv.Value
                If tmpValue IsNot Nothing AndAlso tmpValue IsNot DBNull.Value Then
                    If TypeOf tmpValue Is String Then
                        Me.PICTURETHUMBNAIL = DataListUtility.DataListStringValueToByteArray(CType(tmpValue, String))
                    Else
                        Me.PICTURETHUMBNAIL = CType(tmpValue, System.Byte())
                    End If
                End If
            End If
        End If
        stringTmp = Nothing
        If dfi.TryGetValueForPropertyAssignment("WEBADDRESS", stringTmp) Then
            Me.WEBADDRESS = stringTmp
        End If
        guidTmp = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSTYPECODEID", guidTmp) Then
            Me.ADDRESS_ADDRESSTYPECODEID = guidTmp
        End If
        guidTmp = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_COUNTRYID", guidTmp) Then
            Me.ADDRESS_COUNTRYID = guidTmp
        End If
        stringTmp = Nothing
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSBLOCK", stringTmp) Then
            Me.ADDRESS_ADDRESSBLOCK = stringTmp
        End If
        stringTmp = Nothing
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_CITY", stringTmp) Then
            Me.ADDRESS_CITY = stringTmp
        End If
        guidTmp = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATEID", guidTmp) Then
            Me.ADDRESS_STATEID = guidTmp
        End If
        tmpValue = Nothing
        dfv = Nothing
        ' Both branches convert with CType to String. A non-string value, such as a number, is
        ' therefore stored in its string form rather than being skipped.
        If dfi.TryGetValue("ADDRESS_POSTCODE", dfv) Then
            If dfv IsNot Nothing Then
                tmpValue = dfv.Value
                If tmpValue IsNot Nothing AndAlso tmpValue IsNot DBNull.Value Then
                    If TypeOf tmpValue Is String Then
                        Me.ADDRESS_POSTCODE = CType(tmpValue, String)
                    Else
                        Me.ADDRESS_POSTCODE = CType(tmpValue, String)
                    End If
                End If
            End If
        End If
        ' boolTmp is declared here and reused for SKIP_ADDING_SECURITYGROUPS, OMITFROMVALIDATION
        ' and SKIP_ADDING_SITES, each time reset to False before the lookup.
        Dim boolTmp As Boolean = False
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_DONOTMAIL", boolTmp) Then
            Me.ADDRESS_DONOTMAIL = boolTmp
        End If
        guidTmp = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ADDRESS_DONOTMAILREASONCODEID", guidTmp) Then
            Me.ADDRESS_DONOTMAILREASONCODEID = guidTmp
        End If
        guidTmp = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("PHONE_PHONETYPECODEID", guidTmp) Then
            Me.PHONE_PHONETYPECODEID = guidTmp
        End If
        stringTmp = Nothing
        If dfi.TryGetValueForPropertyAssignment("PHONE_NUMBER", stringTmp) Then
            Me.PHONE_NUMBER = stringTmp
        End If
        guidTmp = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESSTYPECODEID", guidTmp) Then
            Me.EMAILADDRESS_EMAILADDRESSTYPECODEID = guidTmp
        End If
        stringTmp = Nothing
        If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESS", stringTmp) Then
            Me.EMAILADDRESS_EMAILADDRESS = stringTmp
        End If
        boolTmp = False
        If dfi.TryGetValueForPropertyAssignment("SKIP_ADDING_SECURITYGROUPS", boolTmp) Then
            Me.SKIP_ADDING_SECURITYGROUPS = boolTmp
        End If
        tmpValue = Nothing
        dfv = Nothing
        ' The value's Items member is read late-bound, and every element is expected to be a
        ' DataFormItem, since the loop casts each one. Each element becomes a new row loaded
        ' through that row's own SetValues. The finished array replaces any earlier one. An empty
        ' Items gives an empty array, while a Nothing Items leaves the field unchanged.
        If dfi.TryGetValue("ZIPLOOKUPCOUNTRIES", dfv) Then
            If dfv IsNot Nothing Then
                tmpValue = dfv.Value
                If tmpValue IsNot Nothing AndAlso tmpValue IsNot DBNull.Value Then
                    tmpValue = tmpValue.Items
                    If tmpValue IsNot Nothing Then

                        Dim resultList As New List(Of ZIPLOOKUPCOUNTRIES_DATAITEM)()
                        For Each resultMember As DataFormItem In tmpValue
                            Dim convertVar = New ZIPLOOKUPCOUNTRIES_DATAITEM()
                            convertVar.SetValues(resultMember)
                            resultList.Add(convertVar)
                        Next
                        tmpValue = resultList.ToArray()

                        Me.ZIPLOOKUPCOUNTRIES = CType(tmpValue, ZIPLOOKUPCOUNTRIES_DATAITEM())
                    End If
                End If
            End If
        End If

        stringTmp = Nothing
        If dfi.TryGetValueForPropertyAssignment("JOBTITLE", stringTmp) Then
            Me.JOBTITLE = stringTmp
        End If
        boolTmp = False
        If dfi.TryGetValueForPropertyAssignment("OMITFROMVALIDATION", boolTmp) Then
            Me.OMITFROMVALIDATION = boolTmp
        End If
        stringTmp = Nothing
        If dfi.TryGetValueForPropertyAssignment("DPC", stringTmp) Then
            Me.DPC = stringTmp
        End If
        stringTmp = Nothing
        If dfi.TryGetValueForPropertyAssignment("CART", stringTmp) Then
            Me.CART = stringTmp
        End If
        stringTmp = Nothing
        If dfi.TryGetValueForPropertyAssignment("LOT", stringTmp) Then
            Me.LOT = stringTmp
        End If
        guidTmp = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("COUNTYCODEID", guidTmp) Then
            Me.COUNTYCODEID = guidTmp
        End If
        guidTmp = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("CONGRESSIONALDISTRICTCODEID", guidTmp) Then
            Me.CONGRESSIONALDISTRICTCODEID = guidTmp
        End If
        ' A nullable Date is used so that a stored null date can be assigned as Nothing instead of
        ' a default date.
        Dim dateTimeTmp As Date? = Nothing
        If dfi.TryGetValueForPropertyAssignment("LASTVALIDATIONATTEMPTDATE", dateTimeTmp) Then
            Me.LASTVALIDATIONATTEMPTDATE = dateTimeTmp
        End If
        stringTmp = Nothing
        If dfi.TryGetValueForPropertyAssignment("VALIDATIONMESSAGE", stringTmp) Then
            Me.VALIDATIONMESSAGE = stringTmp
        End If
        tmpValue = Nothing
        dfv = Nothing
        If dfi.TryGetValue("CERTIFICATIONDATA", dfv) Then
            If dfv IsNot Nothing Then
                tmpValue = dfv.Value
                If tmpValue IsNot Nothing AndAlso tmpValue IsNot DBNull.Value Then
                    If TypeOf tmpValue Is String Then
                        Me.CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CType(tmpValue, String))
                    Else
                        Me.CERTIFICATIONDATA = CType(tmpValue, System.Nullable(Of System.Int32))
                    End If
                End If
            End If
        End If
        tmpValue = Nothing
        dfv = Nothing
        ' Built the same way as ZIPLOOKUPCOUNTRIES, with one VALIDATIONCOUNTRIES_DATAITEM per
        ' element of Items.
        If dfi.TryGetValue("VALIDATIONCOUNTRIES", dfv) Then
            If dfv IsNot Nothing Then
                tmpValue = dfv.Value
                If tmpValue IsNot Nothing AndAlso tmpValue IsNot DBNull.Value Then
                    tmpValue = tmpValue.Items
                    If tmpValue IsNot Nothing Then

                        Dim resultList As New List(Of VALIDATIONCOUNTRIES_DATAITEM)()
                        For Each resultMember As DataFormItem In tmpValue
                            Dim convertVar = New VALIDATIONCOUNTRIES_DATAITEM()
                            convertVar.SetValues(resultMember)
                            resultList.Add(convertVar)
                        Next
                        tmpValue = resultList.ToArray()

                        Me.VALIDATIONCOUNTRIES = CType(tmpValue, VALIDATIONCOUNTRIES_DATAITEM())
                    End If
                End If
            End If
        End If

        boolTmp = False
        If dfi.TryGetValueForPropertyAssignment("SKIP_ADDING_SITES", boolTmp) Then
            Me.SKIP_ADDING_SITES = boolTmp
        End If
        guidTmp = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("INFOSOURCECODEID", guidTmp) Then
            Me.INFOSOURCECODEID = guidTmp
        End If
        tmpValue = Nothing
        dfv = Nothing
        ' A string origin is first turned into an Integer by DataListStringValueToInt and then
        ' cast to the enum. A numeric value is cast directly, so 1 becomes Web_Forms. Neither path
        ' checks that the number is a defined member.
        If dfi.TryGetValue("ORIGINCODE", dfv) Then
            If dfv IsNot Nothing Then
                tmpValue = dfv.Value
                If tmpValue IsNot Nothing AndAlso tmpValue IsNot DBNull.Value Then
                    If TypeOf tmpValue Is String Then
                        Me.ORIGINCODE = CType(DataListUtility.DataListStringValueToInt(CType(tmpValue, String)), ORIGINCODEVALUES)
                    Else
                        Me.ORIGINCODE = CType(tmpValue, ORIGINCODEVALUES)
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Builds a fresh DataFormItem and writes every scalar property under the same key that
    ''' SetValues reads, so a load followed by a save carries the same keys. Each value is boxed
    ''' into propVal first, and a nullable with no value boxes to Nothing. Omitting such values is
    ''' left to SetValueIfNotNull.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataFormItem
        Dim dfi As New DataFormItem()
        Dim propVal As Object = Nothing
        propVal = Me.LASTNAME
        dfi.SetValueIfNotNull("LASTNAME", propVal)
        propVal = Me.FIRSTNAME
        dfi.SetValueIfNotNull("FIRSTNAME", propVal)
        propVal = Me.MIDDLENAME
        dfi.SetValueIfNotNull("MIDDLENAME", propVal)
        propVal = Me.MAIDENNAME
        dfi.SetValueIfNotNull("MAIDENNAME", propVal)
        propVal = Me.NICKNAME
        dfi.SetValueIfNotNull("NICKNAME", propVal)
        propVal = Me.MARITALSTATUSCODEID
        dfi.SetValueIfNotNull("MARITALSTATUSCODEID", propVal)
        propVal = Me.TITLECODEID
        dfi.SetValueIfNotNull("TITLECODEID", propVal)
        propVal = Me.TITLE2CODEID
        dfi.SetValueIfNotNull("TITLE2CODEID", propVal)
        propVal = Me.SUFFIXCODEID
        dfi.SetValueIfNotNull("SUFFIXCODEID", propVal)
        propVal = Me.SUFFIX2CODEID
        dfi.SetValueIfNotNull("SUFFIX2CODEID", propVal)
        ' GENDERCODE is not nullable, so it is always boxed as an enum value and always reaches
        ' SetValueIfNotNull as a value, even when it is Unknown.
        propVal = Me.GENDERCODE
        dfi.SetValueIfNotNull("GENDERCODE", propVal)
        ' The birth date is stored through ToStorageString, the counterpart of the string branch
        ' in SetValues. BIRTHDATE must therefore not be Nothing here, or the call has no object to
        ' run on.
        propVal = Me.BIRTHDATE.ToStorageString()
        dfi.SetValueIfNotNull("BIRTHDATE", propVal)
        propVal = Me.PICTURE
        dfi.SetValueIfNotNull("PICTURE", propVal)
        propVal = Me.PICTURETHUMBNAIL
        dfi.SetValueIfNotNull("PICTURETHUMBNAIL", propVal)
        propVal = Me.WEBADDRESS
        dfi.SetValueIfNotNull("WEBADDRESS", propVal)
        propVal = Me.ADDRESS_ADDRESSTYPECODEID
        dfi.SetValueIfNotNull("ADDRESS_ADDRESSTYPECODEID", propVal)
        propVal = Me.ADDRESS_COUNTRYID
        dfi.SetValueIfNotNull("ADDRESS_COUNTRYID", propVal)
        propVal = Me.ADDRESS_ADDRESSBLOCK
        dfi.SetValueIfNotNull("ADDRESS_ADDRESSBLOCK", propVal)
        propVal = Me.ADDRESS_CITY
        dfi.SetValueIfNotNull("ADDRESS_CITY", propVal)
        propVal = Me.ADDRESS_STATEID
        dfi.SetValueIfNotNull("ADDRESS_STATEID", propVal)
        propVal = Me.ADDRESS_POSTCODE
        dfi.SetValueIfNotNull("ADDRESS_POSTCODE", propVal)
        propVal = Me.ADDRESS_DONOTMAIL
        dfi.SetValueIfNotNull("ADDRESS_DONOTMAIL", propVal)
        propVal = Me.ADDRESS_DONOTMAILREASONCODEID
        dfi.SetValueIfNotNull("ADDRESS_DONOTMAILREASONCODEID", propVal)
        propVal = Me.PHONE_PHONETYPECODEID
        dfi.SetValueIfNotNull("PHONE_PHONETYPECODEID", propVal)
        propVal = Me.PHONE_NUMBER
        dfi.SetValueIfNotNull("PHONE_NUMBER", propVal)
        propVal = Me.EMAILADDRESS_EMAILADDRESSTYPECODEID
        dfi.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESSTYPECODEID", propVal)
        propVal = Me.EMAILADDRESS_EMAILADDRESS
        dfi.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESS", propVal)
        propVal = Me.SKIP_ADDING_SECURITYGROUPS
        dfi.SetValueIfNotNull("SKIP_ADDING_SECURITYGROUPS", propVal)

        ' The two array fields are not written between SKIP_ADDING_SECURITYGROUPS and JOBTITLE, or
        ' anywhere else in this method. Only scalar properties reach the saved item.
        propVal = Me.JOBTITLE
        dfi.SetValueIfNotNull("JOBTITLE", propVal)
        propVal = Me.OMITFROMVALIDATION
        dfi.SetValueIfNotNull("OMITFROMVALIDATION", propVal)
        propVal = Me.DPC
        dfi.SetValueIfNotNull("DPC", propVal)
        propVal = Me.CART
        dfi.SetValueIfNotNull("CART", propVal)
        propVal = Me.LOT
        dfi.SetValueIfNotNull("LOT", propVal)
        propVal = Me.COUNTYCODEID
        dfi.SetValueIfNotNull("COUNTYCODEID", propVal)
        propVal = Me.CONGRESSIONALDISTRICTCODEID
        dfi.SetValueIfNotNull("CONGRESSIONALDISTRICTCODEID", propVal)
        propVal = Me.LASTVALIDATIONATTEMPTDATE
        dfi.SetValueIfNotNull("LASTVALIDATIONATTEMPTDATE", propVal)
        propVal = Me.VALIDATIONMESSAGE
        dfi.SetValueIfNotNull("VALIDATIONMESSAGE", propVal)
        ' CERTIFICATIONDATA defaults to 0 and so is written unless a caller has set it to Nothing.
        propVal = Me.CERTIFICATIONDATA
        dfi.SetValueIfNotNull("CERTIFICATIONDATA", propVal)
        propVal = Me.SKIP_ADDING_SITES
        dfi.SetValueIfNotNull("SKIP_ADDING_SITES", propVal)
        propVal = Me.INFOSOURCECODEID
        dfi.SetValueIfNotNull("INFOSOURCECODEID", propVal)
        ' ORIGINCODE is a plain enum, so it always has a value to write, User by default.
        propVal = Me.ORIGINCODE
        dfi.SetValueIfNotNull("ORIGINCODE", propVal)

        Return dfi
    End Function
#End Region
#Region "SetValuesFromDataFormItem Override"
    ''' <summary>
    ''' The base class's entry point for loading from a DataFormItem is routed to SetValues. Loading
    ''' from a reply, from an item or through this override all run the same copy logic.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
        Me.SetValues(dataFormItem)
    End Sub
#End Region
#Region "Custom Field DataItems"
    ''' <summary>
    ''' One row of the ZIPLOOKUPCOUNTRIES list: a country ID and its name, read from and written to
    ''' a nested DataFormItem.
    ''' </summary>
    Public NotInheritable Class ZIPLOOKUPCOUNTRIES_DATAITEM
        Public Property COUNTRYID As System.Nullable(Of System.Guid)
        Public Property COUNTRYNAME As System.String
        ''' <summary>
        ''' Reads the two keys with the same rule as the outer SetValues: each one is assigned only
        ''' when its lookup succeeds. Unlike the outer method it has no Nothing check on dfi.
        ''' tmpValue and dfv are declared but not used.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            Dim tmpValue As Object = Nothing
            Dim dfv As DataFormFieldValue = Nothing
            Dim stringTmp As String = Nothing
            Dim guidTmp As Guid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("COUNTRYID", guidTmp) Then
                Me.COUNTRYID = guidTmp
            End If
            stringTmp = Nothing
            If dfi.TryGetValueForPropertyAssignment("COUNTRYNAME", stringTmp) Then
                Me.COUNTRYNAME = stringTmp
            End If
        End Sub
        ''' <summary>
        ''' Writes the row's two values under the same keys its SetValues reads, leaving it to
        ''' SetValueIfNotNull to handle a COUNTRYID with no value.
        ''' </summary>
        Friend Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As New DataFormItem()
            Dim propVal As Object = Nothing
            propVal = Me.COUNTRYID
            dfi.SetValueIfNotNull("COUNTRYID", propVal)
            propVal = Me.COUNTRYNAME
            dfi.SetValueIfNotNull("COUNTRYNAME", propVal)
            Return dfi
        End Function
    End Class
    ''' <summary>
    ''' One row of the VALIDATIONCOUNTRIES list: a country ID and a BROWSABLE flag.
    ''' </summary>
    Public NotInheritable Class VALIDATIONCOUNTRIES_DATAITEM
        Public Property COUNTRYID As System.Nullable(Of System.Guid)
        Public Property BROWSABLE As System.Nullable(Of System.Boolean)
        ''' <summary>
        ''' COUNTRYID and BROWSABLE are each set only when found. A missing BROWSABLE key leaves the
        ''' flag as Nothing rather than False.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            Dim tmpValue As Object = Nothing
            Dim dfv As DataFormFieldValue = Nothing
            Dim guidTmp As Guid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("COUNTRYID", guidTmp) Then
                Me.COUNTRYID = guidTmp
            End If
            Dim boolTmp As Boolean = False
            If dfi.TryGetValueForPropertyAssignment("BROWSABLE", boolTmp) Then
                Me.BROWSABLE = boolTmp
            End If
        End Sub
        ''' <summary>
        ''' Mirrors its SetValues: each of the two properties is boxed and passed to
        ''' SetValueIfNotNull under its own key.
        ''' </summary>
        Friend Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As New DataFormItem()
            Dim propVal As Object = Nothing
            propVal = Me.COUNTRYID
            dfi.SetValueIfNotNull("COUNTRYID", propVal)
            propVal = Me.BROWSABLE
            dfi.SetValueIfNotNull("BROWSABLE", propVal)
            Return dfi
        End Function
    End Class
#End Region
#Region "Static Enumerations"
    ''' <summary>
    ''' The enum is Integer-based, but SetValues reads the stored gender as a Byte before casting,
    ''' so only values that fit in a Byte are loaded through that path.
    ''' </summary>
    Public Enum GENDERCODEVALUES As Integer
        Unknown = 0
        Male = 1
        Female = 2
    End Enum
    ''' <summary>
    ''' User, value 0, is the default every constructor sets. Loaded values are cast to this enum
    ''' without a check that they are named members.
    ''' </summary>
    Public Enum ORIGINCODEVALUES As Integer
        User = 0
        Web_Forms = 1
    End Enum
#End Region
End Class
End Namespace
