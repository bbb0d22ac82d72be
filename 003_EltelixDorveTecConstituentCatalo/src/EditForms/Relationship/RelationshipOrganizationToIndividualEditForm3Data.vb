' Holds the field values of an organization-to-individual relationship edit form as typed
' properties, and converts them to and from the untyped DataFormItem that the EditFormData base
' exchanges. Loading starts from any constructor or from SetValuesFromDataFormItem and runs
' through SetValues. SetValues looks up each field by its literal key string, converts the value
' and assigns it only when the field is present, so absent or DBNull fields leave the property as
' it was. Saving starts from ToDataFormItem and runs through BuildDataFormItemForSave, which
' copies a subset of the properties back under the same keys. Two nested row classes hold the two
' country collections read during loading. Option Strict Off is needed for the late-bound Items
' access on those collections and for the narrowing CType casts in the conversion branches.
Option Strict Off
Option Explicit On
Option Infer On

Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.Relationship

    ''' <summary>
    ''' Sealed form-data class whose properties are tied to form fields only through the literal key
    ''' strings in SetValues and BuildDataFormItemForSave. Renaming a property does not change the
    ''' key it is read and written under. A key string edited on its own stops that field loading or
    ''' saving, with no compile-time error.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RelationshipOrganizationToIndividualEditForm3Data
        Inherits Eltelix.DorveTec.WebAPI.EditFormData

        ''' <summary>
        ''' Leaves every property at its default: Nothing for the Nullable and String properties, 0
        ''' for the two Decimal match factors, and the type default for the MonthDay, FuzzyDate and
        ''' HourMinute properties.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Builds the data from a load round trip. The record ID is read from request before any
        ''' check, so request must not be Nothing. A Nothing reply, or a reply without an item,
        ''' still yields a valid instance that carries only the record ID.
        ''' </summary>
        Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            MyBase.New(request.RecordID)

            If (Not reply Is Nothing AndAlso Not reply.DataFormItem Is Nothing) Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub

        ''' <summary>
        ''' Loads from an already parsed item, and a Nothing item gives an empty instance. No record
        ''' ID is passed here, so the implicit parameterless base constructor runs.
        ''' </summary>
        Public Sub New(ByVal dfi As DataFormItem)
            If (Not dfi Is Nothing) Then
                Me.SetValues(dfi)
            End If
        End Sub

        ''' <summary>
        ''' Loads from the XML text of an item through SetValuesFromDataFormItem instead of calling
        ''' SetValues directly. Unlike the DataFormItem constructor, this one has no null guard and
        ''' sets no record ID.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub


        ''' <summary>
        ''' RELATIONSHIPCONSTITUENTID, RECIPROCALCONSTITUENTID and ORGPRIMARYADDRESSID are filled by
        ''' SetValues but never written by BuildDataFormItemForSave, so setting them has no effect
        ''' on a save.
        ''' </summary>
        Public Property RELATIONSHIPCONSTITUENTID As System.Nullable(Of System.Guid)

        Public Property RECIPROCALCONSTITUENTID As System.Nullable(Of System.Guid)

        ''' <summary>
        ''' The two type-code IDs are both loaded and saved, each under its own key, so swapping the
        ''' two keys would exchange the values on the next round trip.
        ''' </summary>
        Public Property RECIPROCALTYPECODEID As System.Nullable(Of System.Guid)

        Public Property RELATIONSHIPTYPECODEID As System.Nullable(Of System.Guid)

        Public Property ORGPRIMARYADDRESSID As System.Nullable(Of System.Guid)

        ''' <summary>
        ''' Both relationship dates are loaded through the shared Nullable(Of DateTime) temporary
        ''' and saved as boxed Nullables. A date with no value therefore reaches SetValueIfNotNull
        ''' as Nothing.
        ''' </summary>
        Public Property RELATIONSHIPSTARTDATE As System.Nullable(Of System.DateTime)

        Public Property RELATIONSHIPENDDATE As System.Nullable(Of System.DateTime)

        ''' <summary>
        ''' Nullable Booleans here tell a field that loading never supplied (no value) apart from an
        ''' explicit False. SetValues gives them a value only when the field is present in the item.
        ''' </summary>
        Public Property ISCONTACT As System.Nullable(Of System.Boolean)

        Public Property ISPRIMARYCONTACT As System.Nullable(Of System.Boolean)

        Public Property CONTACTTYPECODEID As System.Nullable(Of System.Guid)

        Public Property POSITION As System.String

        ''' <summary>
        ''' CONSTITUENTNAME and RECIPROCALCONSTITUENTNAME are load-only: SetValues reads them, but
        ''' the save builder does not send them.
        ''' </summary>
        Public Property CONSTITUENTNAME As System.String

        Public Property RECIPROCALCONSTITUENTNAME As System.String

        Public Property ISPRIMARYBUSINESS As System.Nullable(Of System.Boolean)

        Public Property ISMATCHINGGIFTRELATIONSHIP As System.Nullable(Of System.Boolean)

        ''' <summary>
        ''' RELATIONADDRESSID, ADDADDRESS and EDITADDRESS, like the address fields that follow, are
        ''' all loaded and saved under keys equal to their property names.
        ''' </summary>
        Public Property RELATIONADDRESSID As System.Nullable(Of System.Guid)

        Public Property ADDADDRESS As System.Nullable(Of System.Boolean)

        Public Property EDITADDRESS As System.Nullable(Of System.Boolean)

        Public Property ADDRESSTYPECODEID As System.Nullable(Of System.Guid)

        Public Property ADDRESSBLOCK As System.String

        Public Property CITY As System.String

        Public Property STATEID As System.Nullable(Of System.Guid)

        ''' <summary>
        ''' Declared as String even though the stored field value may be of another type. SetValues
        ''' converts a non-string value with CType, so a boxed Integer 2000 loads as the text
        ''' "2000".
        ''' </summary>
        Public Property POSTCODE As System.String

        Public Property COUNTRYID As System.Nullable(Of System.Guid)

        Public Property CART As System.String

        Public Property DPC As System.String

        Public Property LOT As System.String

        ''' <summary>
        ''' STARTDATE and ENDDATE hold month-and-day values, not full dates. Loading accepts either
        ''' their string form, parsed by DataListUtility.DataListStringValueToMonthDay, or an object
        ''' that is already a MonthDay. Saving always sends ToStorageString.
        ''' </summary>
        Public Property STARTDATE As MonthDay

        Public Property ENDDATE As MonthDay

        Public Property [PRIMARY] As System.Nullable(Of System.Boolean)

        Public Property DONOTMAIL As System.Nullable(Of System.Boolean)

        ''' <summary>
        ''' SPOUSENAME and SPOUSEHASMATCHINGADDRESSES are load-only, while
        ''' UPDATEMATCHINGSPOUSEADDRESSES is also saved. Changes to the first two are never sent
        ''' back.
        ''' </summary>
        Public Property SPOUSENAME As System.String

        Public Property SPOUSEHASMATCHINGADDRESSES As System.Nullable(Of System.Boolean)

        Public Property UPDATEMATCHINGSPOUSEADDRESSES As System.Nullable(Of System.Boolean)

        ''' <summary>
        ''' OMITFROMVALIDATION and the district and region code IDs below are all loaded and saved
        ''' one-to-one under their own keys.
        ''' </summary>
        Public Property OMITFROMVALIDATION As System.Nullable(Of System.Boolean)

        Public Property COUNTYCODEID As System.Nullable(Of System.Guid)

        Public Property CONGRESSIONALDISTRICTCODEID As System.Nullable(Of System.Guid)

        Public Property STATEHOUSEDISTRICTCODEID As System.Nullable(Of System.Guid)

        Public Property STATESENATEDISTRICTCODEID As System.Nullable(Of System.Guid)

        Public Property LOCALPRECINCTCODEID As System.Nullable(Of System.Guid)

        Public Property INFOSOURCECODEID As System.Nullable(Of System.Guid)

        Public Property REGIONCODEID As System.Nullable(Of System.Guid)

        ''' <summary>
        ''' LASTVALIDATIONATTEMPTDATE and VALIDATIONMESSAGE are loaded and also saved back. They are
        ''' not treated as read-only anywhere in this class.
        ''' </summary>
        Public Property LASTVALIDATIONATTEMPTDATE As System.Nullable(Of System.DateTime)

        Public Property VALIDATIONMESSAGE As System.String

        ''' <summary>
        ''' An integer field that SetValues reads through the explicit conversion branch rather than
        ''' the typed lookup. This lets it accept a string as well as a boxed Int32.
        ''' </summary>
        Public Property CERTIFICATIONDATA As System.Nullable(Of System.Int32)

        ''' <summary>
        ''' The group from NCOALASTSUBMITDATE to NCOAMAILGRADE is filled by SetValues, but
        ''' BuildDataFormItemForSave writes none of it.
        ''' </summary>
        Public Property NCOALASTSUBMITDATE As System.Nullable(Of System.DateTime)

        Public Property NCOARETURN As System.String

        Public Property NCOAFOOTNOTE As System.String

        Public Property NCOADPVFOOTNOTE As System.String

        ''' <summary>
        ''' Loaded either from a string, through DataListUtility.DataListStringValueToFuzzyDate, or
        ''' from an object that is already a FuzzyDate. Like the rest of its group, it is never
        ''' saved.
        ''' </summary>
        Public Property NCOAMOVEDATE As FuzzyDate

        Public Property NCOADMASUPPRESSION As System.Nullable(Of System.Boolean)

        Public Property NCOAMAILGRADE As System.String

        ''' <summary>
        ''' Public fields rather than properties. SetValues replaces the whole array whenever the
        ''' collection field is present with items, and neither this array nor VALIDATIONCOUNTRIES
        ''' is written by the save builder.
        ''' </summary>
        Public ZIPLOOKUPCOUNTRIES As RelationshipOrganizationToIndividualEditForm3Data.ZIPLOOKUPCOUNTRIES_DATAITEM()

        Public VALIDATIONCOUNTRIES As RelationshipOrganizationToIndividualEditForm3Data.VALIDATIONCOUNTRIES_DATAITEM()

        ''' <summary>
        ''' UPDATECONTACTS is saved, but HASCONTACTS is only loaded.
        ''' </summary>
        Public Property UPDATECONTACTS As System.Nullable(Of System.Boolean)

        Public Property HASCONTACTS As System.Nullable(Of System.Boolean)

        Public Property DONOTMAILREASONCODEID As System.Nullable(Of System.Guid)

        Public Property INFOSOURCECOMMENTS As System.String

        Public Property COMMENTS As System.String

        ''' <summary>
        ''' An integer read through the same string-or-cast branch as CERTIFICATIONDATA. It is only
        ''' loaded, never saved.
        ''' </summary>
        Public Property CONSTITUENTTYPE As System.Nullable(Of System.Int32)

        ''' <summary>
        ''' The phone group runs from RELATIONPHONEID to PHONEINFOSOURCECOMMENTS, and every member
        ''' is both loaded and saved.
        ''' </summary>
        Public Property RELATIONPHONEID As System.Nullable(Of System.Guid)

        Public Property ADDPHONE As System.Nullable(Of System.Boolean)

        Public Property EDITPHONE As System.Nullable(Of System.Boolean)

        Public Property PHONETYPECODEID As System.Nullable(Of System.Guid)

        Public Property NUMBER As System.String

        Public Property PHONECOUNTRYID As System.Nullable(Of System.Guid)

        ''' <summary>
        ''' Phone times are HourMinute values. They load from a string through
        ''' DataListUtility.DataListStringValueToHourMinute or from an HourMinute object, and they
        ''' are saved as ToStorageString.
        ''' </summary>
        Public Property PHONESTARTTIME As HourMinute

        Public Property PHONEENDTIME As HourMinute

        Public Property PHONESTARTDATE As System.Nullable(Of System.DateTime)

        Public Property PHONEENDDATE As System.Nullable(Of System.DateTime)

        Public Property PHONEPRIMARY As System.Nullable(Of System.Boolean)

        Public Property DONOTCALL As System.Nullable(Of System.Boolean)

        Public Property DONOTCALLREASONCODEID As System.Nullable(Of System.Guid)

        Public Property PHONEISCONFIDENTIAL As System.Nullable(Of System.Boolean)

        Public Property PHONEINFOSOURCECODEID As System.Nullable(Of System.Guid)

        Public Property PHONEINFOSOURCECOMMENTS As System.String

        ''' <summary>
        ''' The email group runs from RELATIONEMAILADDRESSID to EMAILADDRESSINFOSOURCECOMMENTS, and
        ''' every member is both loaded and saved.
        ''' </summary>
        Public Property RELATIONEMAILADDRESSID As System.Nullable(Of System.Guid)

        Public Property ADDEMAILADDRESS As System.Nullable(Of System.Boolean)

        Public Property EDITEMAILADDRESS As System.Nullable(Of System.Boolean)

        Public Property EMAILADDRESSTYPECODEID As System.Nullable(Of System.Guid)

        Public Property EMAILADDRESS As System.String

        Public Property EMAILADDRESSPRIMARY As System.Nullable(Of System.Boolean)

        Public Property DONOTEMAIL As System.Nullable(Of System.Boolean)

        Public Property EMAILADDRESSINFOSOURCECODEID As System.Nullable(Of System.Guid)

        Public Property EMAILADDRESSINFOSOURCECOMMENTS As System.String

        ''' <summary>
        ''' Load-only. The key string in SetValues repeats this name exactly as it is spelled, so
        ''' correcting the spelling on one side alone would stop the field loading.
        ''' </summary>
        Public Property RELATIONSHIPADDRESSHASSMAILPREFRENCE As System.Nullable(Of System.Boolean)

        Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As System.Nullable(Of System.Boolean)

        ''' <summary>
        ''' A plain Decimal, not a Nullable. An absent or DBNull field leaves it at 0. On save its
        ''' boxed value is never Nothing, so a 0 is passed to SetValueIfNotNull even if the field
        ''' was never loaded. The same holds for RECIPROCALSOFTCREDITMATCHFACTOR.
        ''' </summary>
        Public Property PRIMARYSOFTCREDITMATCHFACTOR As System.Decimal

        Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As System.Nullable(Of System.Boolean)

        Public Property RECIPROCALSOFTCREDITMATCHFACTOR As System.Decimal

        Public Property PRIMARYRECOGNITIONTYPECODEID As System.Nullable(Of System.Guid)

        Public Property RECIPROCALRECOGNITIONTYPECODEID As System.Nullable(Of System.Guid)

        ''' <summary>
        ''' Load-only: SetValues reads it, but the save builder does not send it.
        ''' </summary>
        Public Property PRIMARYISCONSTITUENT As System.Nullable(Of System.Boolean)

        ''' <summary>
        ''' Returns the SpecId of the RelationshipOrganizationToIndividualEditForm3 form, tying this
        ''' data to that form definition. The value is the same for every instance.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipOrganizationToIndividualEditForm3.SpecId
            End Get
        End Property

        ''' <summary>
        ''' The base-class save hook. Every save goes through BuildDataFormItemForSave, so only the
        ''' properties listed there are sent.
        ''' </summary>
        Public Overrides Function ToDataFormItem() As DataFormItem
            Return Me.BuildDataFormItemForSave
        End Function

        ''' <summary>
        ''' Merges the values in dfi into this instance field by field; dfi itself must not be
        ''' Nothing, as it is dereferenced at once. Simple fields go through
        ''' TryGetValueForPropertyAssignment. Fields that need conversion (MonthDay, FuzzyDate,
        ''' HourMinute, Int32, Decimal and the collections) go through TryGetValue with an explicit
        ''' string-or-cast choice. A field missing from dfi leaves the current property value
        ''' untouched.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            Dim tmpBool As Boolean
            Dim tmpDate As System.Nullable(Of System.DateTime)
            Dim tmpDfv As DataFormFieldValue
            ' The object and field-value temporaries are shared by every explicit-conversion block
            ' and cleared at the start of each one.
            Dim tmpVal As Object : tmpVal = Nothing : tmpDfv = Nothing
            Dim tmpString As String : tmpString = Nothing
            ' The typed temporaries are reused across all fields. The Guid, Boolean and String
            ' ones are reset before each lookup, so every lookup starts from the same value.
            Dim tmpGuid As System.Guid : tmpGuid = System.Guid.Empty

            ' The lookup reports whether the field is present and fills the ByRef temporary. Only
            ' a True result assigns, and the Guid widens into the Nullable property, so a stored
            ' empty Guid still becomes a value.
            If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPCONSTITUENTID", tmpGuid) Then
                Me.RELATIONSHIPCONSTITUENTID = tmpGuid
            End If

            tmpGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTID", tmpGuid) Then
                Me.RECIPROCALCONSTITUENTID = tmpGuid
            End If

            tmpGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODEID", tmpGuid) Then
                Me.RECIPROCALTYPECODEID = tmpGuid
            End If

            tmpGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", tmpGuid) Then
                Me.RELATIONSHIPTYPECODEID = tmpGuid
            End If

            tmpGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ORGPRIMARYADDRESSID", tmpGuid) Then
                Me.ORGPRIMARYADDRESSID = tmpGuid
            End If

            If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPSTARTDATE", tmpDate) Then
                Me.RELATIONSHIPSTARTDATE = tmpDate
            End If

            If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPENDDATE", tmpDate) Then
                Me.RELATIONSHIPENDDATE = tmpDate
            End If

            ' A Boolean that is present assigns an explicit True or False. An absent one leaves
            ' the Nullable unchanged rather than setting it to False.
            tmpBool = False
            If dfi.TryGetValueForPropertyAssignment("ISCONTACT", tmpBool) Then
                Me.ISCONTACT = tmpBool
            End If

            tmpBool = False
            If dfi.TryGetValueForPropertyAssignment("ISPRIMARYCONTACT", tmpBool) Then
                Me.ISPRIMARYCONTACT = tmpBool
            End If

            tmpGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("CONTACTTYPECODEID", tmpGuid) Then
                Me.CONTACTTYPECODEID = tmpGuid
            End If

            tmpString = Nothing
            If dfi.TryGetValueForPropertyAssignment("POSITION", tmpString) Then
                Me.POSITION = tmpString
            End If

            tmpString = Nothing
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", tmpString) Then
                Me.CONSTITUENTNAME = tmpString
            End If

            tmpString = Nothing
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTNAME", tmpString) Then
                Me.RECIPROCALCONSTITUENTNAME = tmpString
            End If

            tmpBool = False
            If dfi.TryGetValueForPropertyAssignment("ISPRIMARYBUSINESS", tmpBool) Then
                Me.ISPRIMARYBUSINESS = tmpBool
            End If

            tmpBool = False
            If dfi.TryGetValueForPropertyAssignment("ISMATCHINGGIFTRELATIONSHIP", tmpBool) Then
                Me.ISMATCHINGGIFTRELATIONSHIP = tmpBool
            End If

            tmpGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RELATIONADDRESSID", tmpGuid) Then
                Me.RELATIONADDRESSID = tmpGuid
            End If

            tmpBool = False
            If dfi.TryGetValueForPropertyAssignment("ADDADDRESS", tmpBool) Then
                Me.ADDADDRESS = tmpBool
            End If

            tmpBool = False
            If dfi.TryGetValueForPropertyAssignment("EDITADDRESS", tmpBool) Then
                Me.EDITADDRESS = tmpBool
            End If

            tmpGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ADDRESSTYPECODEID", tmpGuid) Then
                Me.ADDRESSTYPECODEID = tmpGuid
            End If

            tmpString = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESSBLOCK", tmpString) Then
                Me.ADDRESSBLOCK = tmpString
            End If

            tmpString = Nothing
            If dfi.TryGetValueForPropertyAssignment("CITY", tmpString) Then
                Me.CITY = tmpString
            End If

            tmpGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("STATEID", tmpGuid) Then
                Me.STATEID = tmpGuid
            End If

            ' POSTCODE is read from the raw field value. Nothing, a Nothing field value and DBNull
            ' all leave POSTCODE unchanged. A String is assigned as it is, and any other value is
            ' converted to String by CType.
            tmpVal = Nothing : tmpDfv = Nothing
            If dfi.TryGetValue("POSTCODE", tmpDfv) Then
                If Not tmpDfv Is Nothing Then
                    tmpVal = tmpDfv.Value
                    If Not tmpVal Is Nothing AndAlso Not tmpVal Is System.DBNull.Value AndAlso TypeOf tmpVal Is String Then
                        Me.POSTCODE = CType(tmpVal, String)
                    ElseIf Not tmpVal Is Nothing AndAlso Not tmpVal Is System.DBNull.Value Then
                        Me.POSTCODE = CType(tmpVal, String)
                    End If
                End If
            End If

            tmpGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("COUNTRYID", tmpGuid) Then
                Me.COUNTRYID = tmpGuid
            End If

            tmpString = Nothing
            If dfi.TryGetValueForPropertyAssignment("CART", tmpString) Then
                Me.CART = tmpString
            End If

            tmpString = Nothing
            If dfi.TryGetValueForPropertyAssignment("DPC", tmpString) Then
                Me.DPC = tmpString
            End If

            tmpString = Nothing
            If dfi.TryGetValueForPropertyAssignment("LOT", tmpString) Then
                Me.LOT = tmpString
            End If

            ' A string value is parsed into a MonthDay by DataListUtility. Any other non-null
            ' value must already convert to MonthDay, or the CType cast fails at run time.
            tmpVal = Nothing : tmpDfv = Nothing
            If dfi.TryGetValue("STARTDATE", tmpDfv) Then
                If Not tmpDfv Is Nothing Then
                    tmpVal = tmpDfv.Value
                    If Not tmpVal Is Nothing AndAlso Not tmpVal Is System.DBNull.Value AndAlso TypeOf tmpVal Is String Then
                        Me.STARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(tmpVal, String))
                    ElseIf Not tmpVal Is Nothing AndAlso Not tmpVal Is System.DBNull.Value Then
                        Me.STARTDATE = CType(tmpVal, MonthDay)
                    End If
                End If
            End If

            ' ENDDATE follows exactly the same string-or-cast rule as STARTDATE.
            tmpVal = Nothing : tmpDfv = Nothing
            If dfi.TryGetValue("ENDDATE", tmpDfv) Then
                If Not tmpDfv Is Nothing Then
                    tmpVal = tmpDfv.Value
                    If Not tmpVal Is Nothing AndAlso Not tmpVal Is System.DBNull.Value AndAlso TypeOf tmpVal Is String Then
                        Me.ENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(tmpVal, String))
                    ElseIf Not tmpVal Is Nothing AndAlso Not tmpVal Is System.DBNull.Value Then
                        Me.ENDDATE = CType(tmpVal, MonthDay)
                    End If
                End If
            End If

            ' The PRIMARY key string is matched to the bracketed [PRIMARY] property; the brackets
            ' do not appear in the key.
            tmpBool = False
            If dfi.TryGetValueForPropertyAssignment("PRIMARY", tmpBool) Then
                Me.PRIMARY = tmpBool
            End If

            tmpBool = False
            If dfi.TryGetValueForPropertyAssignment("DONOTMAIL", tmpBool) Then
                Me.DONOTMAIL = tmpBool
            End If

            tmpString = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSENAME", tmpString) Then
                Me.SPOUSENAME = tmpString
            End If

            tmpBool = False
            If dfi.TryGetValueForPropertyAssignment("SPOUSEHASMATCHINGADDRESSES", tmpBool) Then
                Me.SPOUSEHASMATCHINGADDRESSES = tmpBool
            End If

            tmpBool = False
            If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGSPOUSEADDRESSES", tmpBool) Then
                Me.UPDATEMATCHINGSPOUSEADDRESSES = tmpBool
            End If

            tmpBool = False
            If dfi.TryGetValueForPropertyAssignment("OMITFROMVALIDATION", tmpBool) Then
                Me.OMITFROMVALIDATION = tmpBool
            End If

            tmpGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("COUNTYCODEID", tmpGuid) Then
                Me.COUNTYCODEID = tmpGuid
            End If

            tmpGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("CONGRESSIONALDISTRICTCODEID", tmpGuid) Then
                Me.CONGRESSIONALDISTRICTCODEID = tmpGuid
            End If

            tmpGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("STATEHOUSEDISTRICTCODEID", tmpGuid) Then
                Me.STATEHOUSEDISTRICTCODEID = tmpGuid
            End If

            tmpGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("STATESENATEDISTRICTCODEID", tmpGuid) Then
                Me.STATESENATEDISTRICTCODEID = tmpGuid
            End If

            tmpGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("LOCALPRECINCTCODEID", tmpGuid) Then
                Me.LOCALPRECINCTCODEID = tmpGuid
            End If

            tmpGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("INFOSOURCECODEID", tmpGuid) Then
                Me.INFOSOURCECODEID = tmpGuid
            End If

            tmpGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("REGIONCODEID", tmpGuid) Then
                Me.REGIONCODEID = tmpGuid
            End If

            If dfi.TryGetValueForPropertyAssignment("LASTVALIDATIONATTEMPTDATE", tmpDate) Then
                Me.LASTVALIDATIONATTEMPTDATE = tmpDate
            End If

            tmpString = Nothing
            If dfi.TryGetValueForPropertyAssignment("VALIDATIONMESSAGE", tmpString) Then
                Me.VALIDATIONMESSAGE = tmpString
            End If

            ' Example: the string "7" goes through DataListStringValueToInt. A boxed Int32 7 takes
            ' the cast branch and becomes a Nullable holding 7. A DBNull field value leaves
            ' CERTIFICATIONDATA unchanged.
            tmpVal = Nothing : tmpDfv = Nothing
            If dfi.TryGetValue("CERTIFICATIONDATA", tmpDfv) Then
                If Not tmpDfv Is Nothing Then
                    tmpVal = tmpDfv.Value
                    If Not tmpVal Is Nothing AndAlso Not tmpVal Is System.DBNull.Value AndAlso TypeOf tmpVal Is String Then
                        Me.CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CType(tmpVal, String))
                    ElseIf Not tmpVal Is Nothing AndAlso Not tmpVal Is System.DBNull.Value Then
                        Me.CERTIFICATIONDATA = CType(tmpVal, System.Nullable(Of System.Int32))
                    End If
                End If
            End If

            If dfi.TryGetValueForPropertyAssignment("NCOALASTSUBMITDATE", tmpDate) Then
                Me.NCOALASTSUBMITDATE = tmpDate
            End If

            tmpString = Nothing
            If dfi.TryGetValueForPropertyAssignment("NCOARETURN", tmpString) Then
                Me.NCOARETURN = tmpString
            End If

            tmpString = Nothing
            If dfi.TryGetValueForPropertyAssignment("NCOAFOOTNOTE", tmpString) Then
                Me.NCOAFOOTNOTE = tmpString
            End If

            tmpString = Nothing
            If dfi.TryGetValueForPropertyAssignment("NCOADPVFOOTNOTE", tmpString) Then
                Me.NCOADPVFOOTNOTE = tmpString
            End If

            ' A string is parsed by DataListStringValueToFuzzyDate. Any other non-null value is
            ' cast to FuzzyDate.
            tmpVal = Nothing : tmpDfv = Nothing
            If dfi.TryGetValue("NCOAMOVEDATE", tmpDfv) Then
                If Not tmpDfv Is Nothing Then
                    tmpVal = tmpDfv.Value
                    If Not tmpVal Is Nothing AndAlso Not tmpVal Is System.DBNull.Value AndAlso TypeOf tmpVal Is String Then
                        Me.NCOAMOVEDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(tmpVal, String))
                    ElseIf Not tmpVal Is Nothing AndAlso Not tmpVal Is System.DBNull.Value Then
                        Me.NCOAMOVEDATE = CType(tmpVal, FuzzyDate)
                    End If
                End If
            End If

            tmpBool = False
            If dfi.TryGetValueForPropertyAssignment("NCOADMASUPPRESSION", tmpBool) Then
                Me.NCOADMASUPPRESSION = tmpBool
            End If

            tmpString = Nothing
            If dfi.TryGetValueForPropertyAssignment("NCOAMAILGRADE", tmpString) Then
                Me.NCOAMAILGRADE = tmpString
            End If

            ' The field value holds a nested collection, and its Items member is reached
            ' late-bound. That compiles only because Option Strict is Off, and it fails at run
            ' time if the value has no such member.
            tmpVal = Nothing : tmpDfv = Nothing
            If dfi.TryGetValue("ZIPLOOKUPCOUNTRIES", tmpDfv) Then
                If Not tmpDfv Is Nothing Then
                    tmpVal = tmpDfv.Value
                    If Not tmpVal Is Nothing AndAlso Not tmpVal Is System.DBNull.Value Then
                        tmpVal = tmpVal.Items
                        ' When Items is Nothing, ZIPLOOKUPCOUNTRIES keeps its previous array.
                        If Not tmpVal Is Nothing Then
                            ' Each child item is copied into a fresh ZIPLOOKUPCOUNTRIES_DATAITEM
                            ' through that row's own SetValues, keeping the source order. Example:
                            ' three children give an array of length 3 whose element 0 comes from
                            ' the first child. An empty Items gives an empty array, not Nothing.
                            Dim tmpList As New System.Collections.Generic.List(Of RelationshipOrganizationToIndividualEditForm3Data.ZIPLOOKUPCOUNTRIES_DATAITEM)
                            Dim tmpDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                            Dim tmpItem As RelationshipOrganizationToIndividualEditForm3Data.ZIPLOOKUPCOUNTRIES_DATAITEM
                            ' For Each converts every element to DataFormItem, so a child of any
                            ' other type throws and leaves the array unassigned.
                            For Each tmpDfi In CType(tmpVal, System.Collections.IEnumerable)
                                tmpItem = New RelationshipOrganizationToIndividualEditForm3Data.ZIPLOOKUPCOUNTRIES_DATAITEM
                                tmpItem.SetValues(tmpDfi)
                                tmpList.Add(tmpItem)
                            Next
                            ' The finished list replaces the whole previous array instead of being
                            ' appended to it.
                            tmpVal = tmpList.ToArray
                            Me.ZIPLOOKUPCOUNTRIES = CType(tmpVal, RelationshipOrganizationToIndividualEditForm3Data.ZIPLOOKUPCOUNTRIES_DATAITEM())
                        End If
                    End If
                End If
            End If

            ' VALIDATIONCOUNTRIES has the same shape as ZIPLOOKUPCOUNTRIES: a late-bound Items,
            ' one VALIDATIONCOUNTRIES_DATAITEM per child in source order, and a whole-array
            ' replacement.
            tmpVal = Nothing : tmpDfv = Nothing
            If dfi.TryGetValue("VALIDATIONCOUNTRIES", tmpDfv) Then
                If Not tmpDfv Is Nothing Then
                    tmpVal = tmpDfv.Value
                    If Not tmpVal Is Nothing AndAlso Not tmpVal Is System.DBNull.Value Then
                        tmpVal = tmpVal.Items
                        If Not tmpVal Is Nothing Then
                            Dim tmpList As New System.Collections.Generic.List(Of RelationshipOrganizationToIndividualEditForm3Data.VALIDATIONCOUNTRIES_DATAITEM)
                            Dim tmpDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                            Dim tmpItem As RelationshipOrganizationToIndividualEditForm3Data.VALIDATIONCOUNTRIES_DATAITEM
                            For Each tmpDfi In CType(tmpVal, System.Collections.IEnumerable)
                                tmpItem = New RelationshipOrganizationToIndividualEditForm3Data.VALIDATIONCOUNTRIES_DATAITEM
                                tmpItem.SetValues(tmpDfi)
                                tmpList.Add(tmpItem)
                            Next
                            tmpVal = tmpList.ToArray
                            Me.VALIDATIONCOUNTRIES = CType(tmpVal, RelationshipOrganizationToIndividualEditForm3Data.VALIDATIONCOUNTRIES_DATAITEM())
                        End If
                    End If
                End If
            End If

            tmpBool = False
            If dfi.TryGetValueForPropertyAssignment("UPDATECONTACTS", tmpBool) Then
                Me.UPDATECONTACTS = tmpBool
            End If

            tmpBool = False
            If dfi.TryGetValueForPropertyAssignment("HASCONTACTS", tmpBool) Then
                Me.HASCONTACTS = tmpBool
            End If

            tmpGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("DONOTMAILREASONCODEID", tmpGuid) Then
                Me.DONOTMAILREASONCODEID = tmpGuid
            End If

            tmpString = Nothing
            If dfi.TryGetValueForPropertyAssignment("INFOSOURCECOMMENTS", tmpString) Then
                Me.INFOSOURCECOMMENTS = tmpString
            End If

            tmpString = Nothing
            If dfi.TryGetValueForPropertyAssignment("COMMENTS", tmpString) Then
                Me.COMMENTS = tmpString
            End If

            ' CONSTITUENTTYPE uses the same rule as CERTIFICATIONDATA: a string goes through
            ' DataListStringValueToInt, and any other non-null value is cast to Nullable(Of
            ' Int32).
            tmpVal = Nothing : tmpDfv = Nothing
            If dfi.TryGetValue("CONSTITUENTTYPE", tmpDfv) Then
                If Not tmpDfv Is Nothing Then
                    tmpVal = tmpDfv.Value
                    If Not tmpVal Is Nothing AndAlso Not tmpVal Is System.DBNull.Value AndAlso TypeOf tmpVal Is String Then
                        Me.CONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(CType(tmpVal, String))
                    ElseIf Not tmpVal Is Nothing AndAlso Not tmpVal Is System.DBNull.Value Then
                        Me.CONSTITUENTTYPE = CType(tmpVal, System.Nullable(Of System.Int32))
                    End If
                End If
            End If

            tmpGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RELATIONPHONEID", tmpGuid) Then
                Me.RELATIONPHONEID = tmpGuid
            End If

            tmpBool = False
            If dfi.TryGetValueForPropertyAssignment("ADDPHONE", tmpBool) Then
                Me.ADDPHONE = tmpBool
            End If

            tmpBool = False
            If dfi.TryGetValueForPropertyAssignment("EDITPHONE", tmpBool) Then
                Me.EDITPHONE = tmpBool
            End If

            tmpGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PHONETYPECODEID", tmpGuid) Then
                Me.PHONETYPECODEID = tmpGuid
            End If

            tmpString = Nothing
            If dfi.TryGetValueForPropertyAssignment("NUMBER", tmpString) Then
                Me.NUMBER = tmpString
            End If

            tmpGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PHONECOUNTRYID", tmpGuid) Then
                Me.PHONECOUNTRYID = tmpGuid
            End If

            ' A string is parsed by DataListStringValueToHourMinute. Any other non-null value is
            ' cast to HourMinute. PHONEENDTIME below repeats this rule.
            tmpVal = Nothing : tmpDfv = Nothing
            If dfi.TryGetValue("PHONESTARTTIME", tmpDfv) Then
                If Not tmpDfv Is Nothing Then
                    tmpVal = tmpDfv.Value
                    If Not tmpVal Is Nothing AndAlso Not tmpVal Is System.DBNull.Value AndAlso TypeOf tmpVal Is String Then
                        Me.PHONESTARTTIME = DataListUtility.DataListStringValueToHourMinute(CType(tmpVal, String))
                    ElseIf Not tmpVal Is Nothing AndAlso Not tmpVal Is System.DBNull.Value Then
                        Me.PHONESTARTTIME = CType(tmpVal, HourMinute)
                    End If
                End If
            End If

            tmpVal = Nothing : tmpDfv = Nothing
            If dfi.TryGetValue("PHONEENDTIME", tmpDfv) Then
                If Not tmpDfv Is Nothing Then
                    tmpVal = tmpDfv.Value
                    If Not tmpVal Is Nothing AndAlso Not tmpVal Is System.DBNull.Value AndAlso TypeOf tmpVal Is String Then
                        Me.PHONEENDTIME = DataListUtility.DataListStringValueToHourMinute(CType(tmpVal, String))
                    ElseIf Not tmpVal Is Nothing AndAlso Not tmpVal Is System.DBNull.Value Then
                        Me.PHONEENDTIME = CType(tmpVal, HourMinute)
                    End If
                End If
            End If

            ' The phone dates reuse the same Nullable(Of DateTime) temporary as the relationship
            ' and validation dates.
            If dfi.TryGetValueForPropertyAssignment("PHONESTARTDATE", tmpDate) Then
                Me.PHONESTARTDATE = tmpDate
            End If

            If dfi.TryGetValueForPropertyAssignment("PHONEENDDATE", tmpDate) Then
                Me.PHONEENDDATE = tmpDate
            End If

            tmpBool = False
            If dfi.TryGetValueForPropertyAssignment("PHONEPRIMARY", tmpBool) Then
                Me.PHONEPRIMARY = tmpBool
            End If

            tmpBool = False
            If dfi.TryGetValueForPropertyAssignment("DONOTCALL", tmpBool) Then
                Me.DONOTCALL = tmpBool
            End If

            tmpGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("DONOTCALLREASONCODEID", tmpGuid) Then
                Me.DONOTCALLREASONCODEID = tmpGuid
            End If

            tmpBool = False
            If dfi.TryGetValueForPropertyAssignment("PHONEISCONFIDENTIAL", tmpBool) Then
                Me.PHONEISCONFIDENTIAL = tmpBool
            End If

            tmpGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PHONEINFOSOURCECODEID", tmpGuid) Then
                Me.PHONEINFOSOURCECODEID = tmpGuid
            End If

            tmpString = Nothing
            If dfi.TryGetValueForPropertyAssignment("PHONEINFOSOURCECOMMENTS", tmpString) Then
                Me.PHONEINFOSOURCECOMMENTS = tmpString
            End If

            tmpGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RELATIONEMAILADDRESSID", tmpGuid) Then
                Me.RELATIONEMAILADDRESSID = tmpGuid
            End If

            tmpBool = False
            If dfi.TryGetValueForPropertyAssignment("ADDEMAILADDRESS", tmpBool) Then
                Me.ADDEMAILADDRESS = tmpBool
            End If

            tmpBool = False
            If dfi.TryGetValueForPropertyAssignment("EDITEMAILADDRESS", tmpBool) Then
                Me.EDITEMAILADDRESS = tmpBool
            End If

            tmpGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSTYPECODEID", tmpGuid) Then
                Me.EMAILADDRESSTYPECODEID = tmpGuid
            End If

            tmpString = Nothing
            If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS", tmpString) Then
                Me.EMAILADDRESS = tmpString
            End If

            tmpBool = False
            If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSPRIMARY", tmpBool) Then
                Me.EMAILADDRESSPRIMARY = tmpBool
            End If

            tmpBool = False
            If dfi.TryGetValueForPropertyAssignment("DONOTEMAIL", tmpBool) Then
                Me.DONOTEMAIL = tmpBool
            End If

            tmpGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSINFOSOURCECODEID", tmpGuid) Then
                Me.EMAILADDRESSINFOSOURCECODEID = tmpGuid
            End If

            tmpString = Nothing
            If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSINFOSOURCECOMMENTS", tmpString) Then
                Me.EMAILADDRESSINFOSOURCECOMMENTS = tmpString
            End If

            ' This key keeps the same spelling as its property.
            tmpBool = False
            If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPADDRESSHASSMAILPREFRENCE", tmpBool) Then
                Me.RELATIONSHIPADDRESSHASSMAILPREFRENCE = tmpBool
            End If

            tmpBool = False
            If dfi.TryGetValueForPropertyAssignment("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", tmpBool) Then
                Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = tmpBool
            End If

            ' A string goes through DataListStringValueToDec. Any other non-null value is
            ' converted by CType, so a boxed 0.5D loads as 0.5. An absent or DBNull field leaves
            ' the previous value, which is 0 on a fresh instance.
            tmpVal = Nothing : tmpDfv = Nothing
            If dfi.TryGetValue("PRIMARYSOFTCREDITMATCHFACTOR", tmpDfv) Then
                If Not tmpDfv Is Nothing Then
                    tmpVal = tmpDfv.Value
                    If Not tmpVal Is Nothing AndAlso Not tmpVal Is System.DBNull.Value AndAlso TypeOf tmpVal Is String Then
                        Me.PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(tmpVal, String))
                    ElseIf Not tmpVal Is Nothing AndAlso Not tmpVal Is System.DBNull.Value Then
                        Me.PRIMARYSOFTCREDITMATCHFACTOR = CType(tmpVal, System.Decimal)
                    End If
                End If
            End If

            tmpBool = False
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", tmpBool) Then
                Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = tmpBool
            End If

            ' Same Decimal rule as PRIMARYSOFTCREDITMATCHFACTOR.
            tmpVal = Nothing : tmpDfv = Nothing
            If dfi.TryGetValue("RECIPROCALSOFTCREDITMATCHFACTOR", tmpDfv) Then
                If Not tmpDfv Is Nothing Then
                    tmpVal = tmpDfv.Value
                    If Not tmpVal Is Nothing AndAlso Not tmpVal Is System.DBNull.Value AndAlso TypeOf tmpVal Is String Then
                        Me.RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(tmpVal, String))
                    ElseIf Not tmpVal Is Nothing AndAlso Not tmpVal Is System.DBNull.Value Then
                        Me.RECIPROCALSOFTCREDITMATCHFACTOR = CType(tmpVal, System.Decimal)
                    End If
                End If
            End If

            tmpGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYRECOGNITIONTYPECODEID", tmpGuid) Then
                Me.PRIMARYRECOGNITIONTYPECODEID = tmpGuid
            End If

            tmpGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALRECOGNITIONTYPECODEID", tmpGuid) Then
                Me.RECIPROCALRECOGNITIONTYPECODEID = tmpGuid
            End If

            tmpBool = False
            If dfi.TryGetValueForPropertyAssignment("PRIMARYISCONSTITUENT", tmpBool) Then
                Me.PRIMARYISCONSTITUENT = tmpBool
            End If

        End Sub

        ''' <summary>
        ''' Builds a fresh item holding only the fields listed here, in declaration order. The
        ''' constituent IDs, ORGPRIMARYADDRESSID, both names, the spouse name and match flag, the
        ''' NCOA group, HASCONTACTS, CONSTITUENTTYPE, the mail-preference flag, PRIMARYISCONSTITUENT
        ''' and both country arrays are left out.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem

            Dim dfi As DataFormItem = New DataFormItem
            ' Each value is boxed through obj before SetValueIfNotNull. A Nullable with no value
            ' boxes to Nothing, and one with a value boxes to its underlying type: ISCONTACT set
            ' to True gives a boxed Boolean True, while an unset ISCONTACT gives Nothing.
            Dim obj As Object : obj = Nothing
            obj = Me.RECIPROCALTYPECODEID
            dfi.SetValueIfNotNull("RECIPROCALTYPECODEID", obj)
            obj = Me.RELATIONSHIPTYPECODEID
            dfi.SetValueIfNotNull("RELATIONSHIPTYPECODEID", obj)
            obj = Me.RELATIONSHIPSTARTDATE
            dfi.SetValueIfNotNull("RELATIONSHIPSTARTDATE", obj)
            obj = Me.RELATIONSHIPENDDATE
            dfi.SetValueIfNotNull("RELATIONSHIPENDDATE", obj)
            obj = Me.ISCONTACT
            dfi.SetValueIfNotNull("ISCONTACT", obj)
            obj = Me.ISPRIMARYCONTACT
            dfi.SetValueIfNotNull("ISPRIMARYCONTACT", obj)
            obj = Me.CONTACTTYPECODEID
            dfi.SetValueIfNotNull("CONTACTTYPECODEID", obj)
            obj = Me.POSITION
            dfi.SetValueIfNotNull("POSITION", obj)
            obj = Me.ISPRIMARYBUSINESS
            dfi.SetValueIfNotNull("ISPRIMARYBUSINESS", obj)
            obj = Me.ISMATCHINGGIFTRELATIONSHIP
            dfi.SetValueIfNotNull("ISMATCHINGGIFTRELATIONSHIP", obj)
            obj = Me.RELATIONADDRESSID
            dfi.SetValueIfNotNull("RELATIONADDRESSID", obj)
            obj = Me.ADDADDRESS
            dfi.SetValueIfNotNull("ADDADDRESS", obj)
            obj = Me.EDITADDRESS
            dfi.SetValueIfNotNull("EDITADDRESS", obj)
            obj = Me.ADDRESSTYPECODEID
            dfi.SetValueIfNotNull("ADDRESSTYPECODEID", obj)
            obj = Me.ADDRESSBLOCK
            dfi.SetValueIfNotNull("ADDRESSBLOCK", obj)
            obj = Me.CITY
            dfi.SetValueIfNotNull("CITY", obj)
            obj = Me.STATEID
            dfi.SetValueIfNotNull("STATEID", obj)
            ' POSTCODE is sent as the string the property holds, whatever type the field value had
            ' when it was loaded.
            obj = Me.POSTCODE
            dfi.SetValueIfNotNull("POSTCODE", obj)
            obj = Me.COUNTRYID
            dfi.SetValueIfNotNull("COUNTRYID", obj)
            obj = Me.CART
            dfi.SetValueIfNotNull("CART", obj)
            obj = Me.DPC
            dfi.SetValueIfNotNull("DPC", obj)
            obj = Me.LOT
            dfi.SetValueIfNotNull("LOT", obj)
            ' Month-day values are sent as the string from ToStorageString, not as the MonthDay
            ' object. SetValues accepts a string form for these fields on load as well.
            obj = Me.STARTDATE.ToStorageString
            dfi.SetValueIfNotNull("STARTDATE", obj)
            obj = Me.ENDDATE.ToStorageString
            dfi.SetValueIfNotNull("ENDDATE", obj)
            obj = Me.PRIMARY
            dfi.SetValueIfNotNull("PRIMARY", obj)
            obj = Me.DONOTMAIL
            dfi.SetValueIfNotNull("DONOTMAIL", obj)
            obj = Me.UPDATEMATCHINGSPOUSEADDRESSES
            dfi.SetValueIfNotNull("UPDATEMATCHINGSPOUSEADDRESSES", obj)
            obj = Me.OMITFROMVALIDATION
            dfi.SetValueIfNotNull("OMITFROMVALIDATION", obj)
            obj = Me.COUNTYCODEID
            dfi.SetValueIfNotNull("COUNTYCODEID", obj)
            obj = Me.CONGRESSIONALDISTRICTCODEID
            dfi.SetValueIfNotNull("CONGRESSIONALDISTRICTCODEID", obj)
            obj = Me.STATEHOUSEDISTRICTCODEID
            dfi.SetValueIfNotNull("STATEHOUSEDISTRICTCODEID", obj)
            obj = Me.STATESENATEDISTRICTCODEID
            dfi.SetValueIfNotNull("STATESENATEDISTRICTCODEID", obj)
            obj = Me.LOCALPRECINCTCODEID
            dfi.SetValueIfNotNull("LOCALPRECINCTCODEID", obj)
            obj = Me.INFOSOURCECODEID
            dfi.SetValueIfNotNull("INFOSOURCECODEID", obj)
            obj = Me.REGIONCODEID
            dfi.SetValueIfNotNull("REGIONCODEID", obj)
            obj = Me.LASTVALIDATIONATTEMPTDATE
            dfi.SetValueIfNotNull("LASTVALIDATIONATTEMPTDATE", obj)
            obj = Me.VALIDATIONMESSAGE
            dfi.SetValueIfNotNull("VALIDATIONMESSAGE", obj)
            ' CERTIFICATIONDATA boxes to an Int32 when set and to Nothing when unset, like the
            ' other Nullables.
            obj = Me.CERTIFICATIONDATA
            dfi.SetValueIfNotNull("CERTIFICATIONDATA", obj)
            obj = Me.UPDATECONTACTS
            dfi.SetValueIfNotNull("UPDATECONTACTS", obj)
            obj = Me.DONOTMAILREASONCODEID
            dfi.SetValueIfNotNull("DONOTMAILREASONCODEID", obj)
            obj = Me.INFOSOURCECOMMENTS
            dfi.SetValueIfNotNull("INFOSOURCECOMMENTS", obj)
            obj = Me.COMMENTS
            dfi.SetValueIfNotNull("COMMENTS", obj)
            obj = Me.RELATIONPHONEID
            dfi.SetValueIfNotNull("RELATIONPHONEID", obj)
            obj = Me.ADDPHONE
            dfi.SetValueIfNotNull("ADDPHONE", obj)
            obj = Me.EDITPHONE
            dfi.SetValueIfNotNull("EDITPHONE", obj)
            obj = Me.PHONETYPECODEID
            dfi.SetValueIfNotNull("PHONETYPECODEID", obj)
            obj = Me.NUMBER
            dfi.SetValueIfNotNull("NUMBER", obj)
            obj = Me.PHONECOUNTRYID
            dfi.SetValueIfNotNull("PHONECOUNTRYID", obj)
            ' Phone times are sent as ToStorageString strings, in the same way as STARTDATE and
            ' ENDDATE.
            obj = Me.PHONESTARTTIME.ToStorageString
            dfi.SetValueIfNotNull("PHONESTARTTIME", obj)
            obj = Me.PHONEENDTIME.ToStorageString
            dfi.SetValueIfNotNull("PHONEENDTIME", obj)
            obj = Me.PHONESTARTDATE
            dfi.SetValueIfNotNull("PHONESTARTDATE", obj)
            obj = Me.PHONEENDDATE
            dfi.SetValueIfNotNull("PHONEENDDATE", obj)
            obj = Me.PHONEPRIMARY
            dfi.SetValueIfNotNull("PHONEPRIMARY", obj)
            obj = Me.DONOTCALL
            dfi.SetValueIfNotNull("DONOTCALL", obj)
            obj = Me.DONOTCALLREASONCODEID
            dfi.SetValueIfNotNull("DONOTCALLREASONCODEID", obj)
            obj = Me.PHONEISCONFIDENTIAL
            dfi.SetValueIfNotNull("PHONEISCONFIDENTIAL", obj)
            obj = Me.PHONEINFOSOURCECODEID
            dfi.SetValueIfNotNull("PHONEINFOSOURCECODEID", obj)
            obj = Me.PHONEINFOSOURCECOMMENTS
            dfi.SetValueIfNotNull("PHONEINFOSOURCECOMMENTS", obj)
            obj = Me.RELATIONEMAILADDRESSID
            dfi.SetValueIfNotNull("RELATIONEMAILADDRESSID", obj)
            obj = Me.ADDEMAILADDRESS
            dfi.SetValueIfNotNull("ADDEMAILADDRESS", obj)
            obj = Me.EDITEMAILADDRESS
            dfi.SetValueIfNotNull("EDITEMAILADDRESS", obj)
            obj = Me.EMAILADDRESSTYPECODEID
            dfi.SetValueIfNotNull("EMAILADDRESSTYPECODEID", obj)
            obj = Me.EMAILADDRESS
            dfi.SetValueIfNotNull("EMAILADDRESS", obj)
            obj = Me.EMAILADDRESSPRIMARY
            dfi.SetValueIfNotNull("EMAILADDRESSPRIMARY", obj)
            obj = Me.DONOTEMAIL
            dfi.SetValueIfNotNull("DONOTEMAIL", obj)
            obj = Me.EMAILADDRESSINFOSOURCECODEID
            dfi.SetValueIfNotNull("EMAILADDRESSINFOSOURCECODEID", obj)
            obj = Me.EMAILADDRESSINFOSOURCECOMMENTS
            dfi.SetValueIfNotNull("EMAILADDRESSINFOSOURCECOMMENTS", obj)
            obj = Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS
            dfi.SetValueIfNotNull("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", obj)
            ' The boxed Decimal is never Nothing, so both match factors are always passed, as 0
            ' when never set.
            obj = Me.PRIMARYSOFTCREDITMATCHFACTOR
            dfi.SetValueIfNotNull("PRIMARYSOFTCREDITMATCHFACTOR", obj)
            obj = Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
            dfi.SetValueIfNotNull("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", obj)
            obj = Me.RECIPROCALSOFTCREDITMATCHFACTOR
            dfi.SetValueIfNotNull("RECIPROCALSOFTCREDITMATCHFACTOR", obj)
            obj = Me.PRIMARYRECOGNITIONTYPECODEID
            dfi.SetValueIfNotNull("PRIMARYRECOGNITIONTYPECODEID", obj)
            obj = Me.RECIPROCALRECOGNITIONTYPECODEID
            dfi.SetValueIfNotNull("RECIPROCALRECOGNITIONTYPECODEID", obj)

            ' The caller receives a new item on every call; nothing is cached between saves.
            Return dfi

        End Function

        ''' <summary>
        ''' The base-class load hook. It routes to SetValues, so loading through this hook and
        ''' loading through the constructors apply the same field rules.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

        ''' <summary>
        ''' One row of ZIPLOOKUPCOUNTRIES, created and filled only by the parent's SetValues.
        ''' </summary>
        Public NotInheritable Class ZIPLOOKUPCOUNTRIES_DATAITEM


            Public Property COUNTRYID As System.Nullable(Of System.Guid)

            Public Property COUNTRYNAME As System.String


            ''' <summary>
            ''' Uses the same present-only rule as the parent: an absent COUNTRYID or COUNTRYNAME
            ''' leaves that property as Nothing on a fresh row.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As DataFormItem)
                Dim tmpDfv As DataFormFieldValue
                Dim tmpVal As Object : tmpVal = Nothing : tmpDfv = Nothing
                Dim tmpString As String : tmpString = Nothing
                Dim tmpGuid As System.Guid : tmpGuid = System.Guid.Empty

                tmpGuid = System.Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("COUNTRYID", tmpGuid) Then
                    Me.COUNTRYID = tmpGuid
                End If

                tmpString = Nothing
                If dfi.TryGetValueForPropertyAssignment("COUNTRYNAME", tmpString) Then
                    Me.COUNTRYNAME = tmpString
                End If


            End Sub

            ''' <summary>
            ''' Passes COUNTRYID (boxed, so Nothing when unset) and COUNTRYNAME to SetValueIfNotNull
            ''' on a new item.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As DataFormItem

                Dim dfi As DataFormItem = New DataFormItem
                Dim obj As Object : obj = Nothing
                obj = Me.COUNTRYID
                dfi.SetValueIfNotNull("COUNTRYID", obj)
                obj = Me.COUNTRYNAME
                dfi.SetValueIfNotNull("COUNTRYNAME", obj)

                Return dfi

            End Function
        End Class

        ''' <summary>
        ''' One row of VALIDATIONCOUNTRIES, pairing a country ID with a BROWSABLE flag and created
        ''' only by the parent's SetValues.
        ''' </summary>
        Public NotInheritable Class VALIDATIONCOUNTRIES_DATAITEM


            Public Property COUNTRYID As System.Nullable(Of System.Guid)

            Public Property BROWSABLE As System.Nullable(Of System.Boolean)


            ''' <summary>
            ''' BROWSABLE gets an explicit True or False only when the field is present. Otherwise
            ''' it stays without a value.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As DataFormItem)
                Dim tmpBool As Boolean
                Dim tmpDfv As DataFormFieldValue
                Dim tmpVal As Object : tmpVal = Nothing : tmpDfv = Nothing
                Dim tmpGuid As System.Guid : tmpGuid = System.Guid.Empty

                tmpGuid = System.Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("COUNTRYID", tmpGuid) Then
                    Me.COUNTRYID = tmpGuid
                End If

                tmpBool = False
                If dfi.TryGetValueForPropertyAssignment("BROWSABLE", tmpBool) Then
                    Me.BROWSABLE = tmpBool
                End If


            End Sub

            ''' <summary>
            ''' Passes COUNTRYID and BROWSABLE, each boxed so that an unset value is Nothing, to
            ''' SetValueIfNotNull on a new item.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As DataFormItem

                Dim dfi As DataFormItem = New DataFormItem
                Dim obj As Object : obj = Nothing
                obj = Me.COUNTRYID
                dfi.SetValueIfNotNull("COUNTRYID", obj)
                obj = Me.BROWSABLE
                dfi.SetValueIfNotNull("BROWSABLE", obj)

                Return dfi

            End Function
        End Class


    End Class

End Namespace
