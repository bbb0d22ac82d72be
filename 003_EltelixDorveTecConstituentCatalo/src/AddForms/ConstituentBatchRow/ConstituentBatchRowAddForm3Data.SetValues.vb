' Copies the values held in a DataFormItem onto the typed properties of this add-form data object,
' one uppercase field key at a time. Plain scalar fields go through
' TryGetValueForPropertyAssignment into a typed work variable. Fuzzy dates, month-days, integers,
' decimals and collections are read as a raw DataFormFieldValue and converted according to the
' runtime type of the value. Collection fields become arrays of nested *_DATAITEM objects, each
' filled by its own SetValues, so reading the form recurses into child rows. When a lookup reports
' failure, or a raw value is null or DBNull, the property keeps what it held before, so a call
' overlays existing state rather than clearing it.
Imports Eltelix.DorveTec.DataList.Core
Imports Eltelix.DorveTec.WebApi.MetalClient
Imports Eltelix.DorveTec.WebAPI
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.XmlTypes.DataForms
Namespace AddForms.ConstituentBatchRow
    Partial Public NotInheritable Class ConstituentBatchRowAddForm3Data
        Inherits AddFormData

        ''' <summary>
        ''' Reads the fields in a fixed sequence, but no block depends on another, so a new field
        ''' can be added anywhere as long as its work variable is reset first. The byte, string,
        ''' Guid, Boolean and object work variables are shared by every block that uses them. For
        ''' that reason each of those blocks starts by assigning the variable its default.
        ''' Assignments go straight to the properties, so whatever side effects their setters have
        ''' run in this field order.
        ''' </summary>
        Friend Sub SetValues(dfi As DataFormItem)

            'This procedure is called by APIs in order to deserialize the data.
            If dfi Is Nothing Then
                Exit Sub
            End If

            ' Declared as Object so that members such as Items can be reached through late
            ' binding, and so the raw value can be tested with TypeOf before it is converted. dffv
            ' receives the raw field wrapper that TryGetValue hands back.
            Dim vTemp As Object = Nothing
            Dim dffv As DataFormFieldValue = Nothing
            Dim sTemp As String = Nothing
            ' Enum-valued fields are read as a Byte and then cast, so their underlying values must
            ' fit in the range 0 to 255.
            Dim bTemp As Byte
            Dim gTemp As System.Guid
            ' Nullable, so a plain date field can carry an empty value through to its property. It
            ' serves the date keys that need no string conversion step.
            Dim datTemp As System.Nullable(Of DateTime)
            Dim bolTemp As Boolean

            ' The byte read for this key is cast directly to the enum. For example, a stored byte
            ' of 1 becomes the ISORGANIZATIONVALUES member whose underlying value is 1. CType does
            ' not check membership, so a byte matching no declared member still converts,
            ' producing an undefined enum value instead of failing.
            bTemp = 0
            If dfi.TryGetValueForPropertyAssignment("ISORGANIZATION", bTemp) Then
                ISORGANIZATION = CType(bTemp, ISORGANIZATIONVALUES)
            End If



            ' Reset to Nothing so this read starts empty rather than holding the string from the
            ' block above. KEYNAME is written only when the lookup reports success, so a failed
            ' lookup leaves any earlier name in place.
            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("KEYNAME", sTemp) Then
                KEYNAME = sTemp
            End If


            sTemp = Nothing
            ' The name parts are copied independently, and this method does not check them against
            ' one another or against ISORGANIZATION.
            If dfi.TryGetValueForPropertyAssignment("FIRSTNAME", sTemp) Then
                FIRSTNAME = sTemp
            End If


            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("MIDDLENAME", sTemp) Then
                MIDDLENAME = sTemp
            End If


            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("MAIDENNAME", sTemp) Then
                MAIDENNAME = sTemp
            End If


            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("NICKNAME", sTemp) Then
                NICKNAME = sTemp
            End If


            ' Guid fields start from Guid.Empty before each lookup. A successful read that itself
            ' yields Guid.Empty is still assigned, which is different from skipping the property.
            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("TITLECODEID", gTemp) Then
                TITLECODEID = gTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SUFFIXCODEID", gTemp) Then
                SUFFIXCODEID = gTemp
            End If


            ' This raw-value pattern is used where the incoming value may arrive either as text or
            ' as an already typed object. It needs three checks before anything is assigned: the
            ' lookup must succeed, the wrapper must be non-null, and the value must be neither
            ' Nothing nor DBNull. If any of these fails, BIRTHDATE is left unchanged.
            vTemp = Nothing
            dffv = Nothing
            If dfi.TryGetValue("BIRTHDATE", dffv) Then
                If (Not dffv Is Nothing) Then
                    vTemp = dffv.Value
                    If (Not vTemp Is Nothing) AndAlso (vTemp IsNot DBNull.Value) Then
                        If TypeOf (vTemp) Is System.String Then
                            ' A string value is parsed through DataListStringValueToFuzzyDate,
                            ' which lets text from a data list fill a fuzzy-date property.
                            BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(vTemp, String))
                        Else
                            ' Any non-string value is assigned as is through late binding. If the
                            ' boxed object cannot be converted to the property's type, the
                            ' assignment throws at runtime instead of being skipped.
                            BIRTHDATE = vTemp
                        End If
                    End If
                End If
            End If


            ' Follows the same byte-to-enum cast as ISORGANIZATION, but into GENDERCODEVALUES, so
            ' the two fields each keep their own set of underlying values.
            bTemp = 0
            If dfi.TryGetValueForPropertyAssignment("GENDERCODE", bTemp) Then
                GENDERCODE = CType(bTemp, GENDERCODEVALUES)
            End If


            ' The web address is stored exactly as received, with no format check in this method.
            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("WEBADDRESS", sTemp) Then
                WEBADDRESS = sTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("INDUSTRYCODEID", gTemp) Then
                INDUSTRYCODEID = gTemp
            End If


            ' PARENTCORPID is read just like the other Guid fields. Nothing here checks that it
            ' refers to an existing record.
            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PARENTCORPID", gTemp) Then
                PARENTCORPID = gTemp
            End If


            ' Integer counts accept two forms. A string passes through DataListStringValueToInt. A
            ' boxed number, such as an Integer 250, skips conversion and is assigned straight to
            ' NUMEMPLOYEES.
            vTemp = Nothing
            dffv = Nothing
            If dfi.TryGetValue("NUMEMPLOYEES", dffv) Then
                If (Not dffv Is Nothing) Then
                    vTemp = dffv.Value
                    If (Not vTemp Is Nothing) AndAlso (vTemp IsNot DBNull.Value) Then
                        If TypeOf (vTemp) Is System.String Then
                            NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(CType(vTemp, String))
                        Else
                            NUMEMPLOYEES = vTemp
                        End If
                    End If
                End If
            End If


            ' NUMSUBSIDIARIES is handled independently of NUMEMPLOYEES. Either one may be filled
            ' while the other keeps its earlier value.
            vTemp = Nothing
            dffv = Nothing
            If dfi.TryGetValue("NUMSUBSIDIARIES", dffv) Then
                If (Not dffv Is Nothing) Then
                    vTemp = dffv.Value
                    If (Not vTemp Is Nothing) AndAlso (vTemp IsNot DBNull.Value) Then
                        If TypeOf (vTemp) Is System.String Then
                            NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(CType(vTemp, String))
                        Else
                            NUMSUBSIDIARIES = vTemp
                        End If
                    End If
                End If
            End If


            ' Keys with the ADDRESS_ prefix map one to one onto flat ADDRESS_ properties. The
            ' address is not built as a nested object, so adding an address field means adding
            ' another block like this one.
            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSTYPECODEID", gTemp) Then
                ADDRESS_ADDRESSTYPECODEID = gTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_COUNTRYID", gTemp) Then
                ADDRESS_COUNTRYID = gTemp
            End If


            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSBLOCK", sTemp) Then
                ADDRESS_ADDRESSBLOCK = sTemp
            End If


            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_CITY", sTemp) Then
                ADDRESS_CITY = sTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATEID", gTemp) Then
                ADDRESS_STATEID = gTemp
            End If


            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_POSTCODE", sTemp) Then
                ADDRESS_POSTCODE = sTemp
            End If


            ' Booleans are reset to False before each lookup, so a read that succeeds with False
            ' and a failed read look the same in bolTemp. Only the return value decides whether
            ' ADDRESS_DONOTMAIL is written.
            bolTemp = False
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_DONOTMAIL", bolTemp) Then
                ADDRESS_DONOTMAIL = bolTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_COUNTYCODEID", gTemp) Then
                ADDRESS_COUNTYCODEID = gTemp
            End If


            ' This flag is copied as a plain value, and this method does not change how the other
            ' address fields are read depending on it.
            bolTemp = False
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_OMITFROMVALIDATION", bolTemp) Then
                ADDRESS_OMITFROMVALIDATION = bolTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_CONGRESSIONALDISTRICTCODEID", gTemp) Then
                ADDRESS_CONGRESSIONALDISTRICTCODEID = gTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATEHOUSEDISTRICTCODEID", gTemp) Then
                ADDRESS_STATEHOUSEDISTRICTCODEID = gTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_STATESENATEDISTRICTCODEID", gTemp) Then
                ADDRESS_STATESENATEDISTRICTCODEID = gTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_LOCALPRECINCTCODEID", gTemp) Then
                ADDRESS_LOCALPRECINCTCODEID = gTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_INFOSOURCECODEID", gTemp) Then
                ADDRESS_INFOSOURCECODEID = gTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_REGIONCODEID", gTemp) Then
                ADDRESS_REGIONCODEID = gTemp
            End If


            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_VALIDATIONMESSAGE", sTemp) Then
                ADDRESS_VALIDATIONMESSAGE = sTemp
            End If


            ' This date goes through TryGetValueForPropertyAssignment with the nullable datTemp.
            ' Unlike BIRTHDATE, a string value gets no fuzzy-date parsing step.
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_LASTVALIDATIONATTEMPTDATE", datTemp) Then
                ADDRESS_LASTVALIDATIONATTEMPTDATE = datTemp
            End If


            vTemp = Nothing
            dffv = Nothing
            ' The certification data is read with the integer converter when it arrives as text.
            ' Any other type is passed straight to the property.
            If dfi.TryGetValue("ADDRESS_CERTIFICATIONDATA", dffv) Then
                If (Not dffv Is Nothing) Then
                    vTemp = dffv.Value
                    If (Not vTemp Is Nothing) AndAlso (vTemp IsNot DBNull.Value) Then
                        If TypeOf (vTemp) Is System.String Then
                            ADDRESS_CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CType(vTemp, String))
                        Else
                            ADDRESS_CERTIFICATIONDATA = vTemp
                        End If
                    End If
                End If
            End If


            vTemp = Nothing
            dffv = Nothing
            ' Collection fields carry their rows in the Items member of the raw value. A null or
            ' DBNull value, or null Items, leaves PHONES unchanged. A non-null Items with no
            ' elements yields an empty array, which replaces whatever PHONES held.
            If dfi.TryGetValue("PHONES", dffv) Then
                If Not dffv Is Nothing Then
                    vTemp = dffv.Value
                    If (Not vTemp Is Nothing) AndAlso (vTemp IsNot DBNull.Value) Then
                        ' Items is reached through late binding on an Object, so a value that has
                        ' no Items member fails at runtime with a missing-member error.
                        vTemp = vTemp.Items
                        If vTemp IsNot Nothing Then
                            ' The local is a List despite its name. Rows are appended in the order
                            ' the items are enumerated, so the resulting array keeps the incoming
                            ' row order.
                            Dim dict As List(Of PHONES_DATAITEM) = New List(Of PHONES_DATAITEM)
                            ' The typed loop variable casts each element to DataFormItem, so an
                            ' element of any other type throws an invalid-cast error partway
                            ' through the loop. In that case PHONES is not assigned.
                            For Each dfiTemp As Eltelix.DorveTec.Xmltypes.DataForms.DataFormItem In vTemp
                                Dim propTemp As New PHONES_DATAITEM
                                ' Each child row fills itself from its own DataFormItem through
                                ' the row type's SetValues, which is how this method recurses into
                                ' nested collections.
                                propTemp.SetValues(dfiTemp)
                                dict.Add(propTemp)
                            Next
                            ' ToArray gives a new array detached from the list, and that array is
                            ' what the property receives.
                            vTemp = (dict.ToArray)
                            PHONES = vTemp
                        End If
                    End If
                End If
            End If


            ' The primary email's type and address are read as separate keys and are not checked
            ' against each other here. An address can therefore be set without a type, or a type
            ' without an address.
            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESSTYPECODEID", gTemp) Then
                EMAILADDRESS_EMAILADDRESSTYPECODEID = gTemp
            End If


            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_EMAILADDRESS", sTemp) Then
                EMAILADDRESS_EMAILADDRESS = sTemp
            End If


            sTemp = Nothing
            ' The custom identifier is copied as raw text, with no trimming or uniqueness check in
            ' this method.
            If dfi.TryGetValueForPropertyAssignment("CUSTOMIDENTIFIER", sTemp) Then
                CUSTOMIDENTIFIER = sTemp
            End If


            vTemp = Nothing
            dffv = Nothing
            ' SEQUENCE uses the same text-or-typed integer handling as the count fields. For
            ' example, the string form goes through DataListStringValueToInt, while a boxed
            ' Integer 3 is assigned directly.
            If dfi.TryGetValue("SEQUENCE", dffv) Then
                If (Not dffv Is Nothing) Then
                    vTemp = dffv.Value
                    If (Not vTemp Is Nothing) AndAlso (vTemp IsNot DBNull.Value) Then
                        If TypeOf (vTemp) Is System.String Then
                            SEQUENCE = DataListUtility.DataListStringValueToInt(CType(vTemp, String))
                        Else
                            SEQUENCE = vTemp
                        End If
                    End If
                End If
            End If


            ' ADDRESS_CART, ADDRESS_DPC and ADDRESS_LOT are plain strings, copied without any
            ' conversion.
            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_CART", sTemp) Then
                ADDRESS_CART = sTemp
            End If


            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_DPC", sTemp) Then
                ADDRESS_DPC = sTemp
            End If


            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_LOT", sTemp) Then
                ADDRESS_LOT = sTemp
            End If


            vTemp = Nothing
            dffv = Nothing
            ' Address start and end dates use DataListStringValueToMonthDay rather than the
            ' fuzzy-date converter used for birth and education dates. A string here is therefore
            ' read in the month-day form.
            If dfi.TryGetValue("ADDRESS_STARTDATE", dffv) Then
                If (Not dffv Is Nothing) Then
                    vTemp = dffv.Value
                    If (Not vTemp Is Nothing) AndAlso (vTemp IsNot DBNull.Value) Then
                        If TypeOf (vTemp) Is System.String Then
                            ADDRESS_STARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(vTemp, String))
                        Else
                            ADDRESS_STARTDATE = vTemp
                        End If
                    End If
                End If
            End If


            vTemp = Nothing
            dffv = Nothing
            ' The end date is read independently of the start date, and the order of the two dates
            ' is not checked here.
            If dfi.TryGetValue("ADDRESS_ENDDATE", dffv) Then
                If (Not dffv Is Nothing) Then
                    vTemp = dffv.Value
                    If (Not vTemp Is Nothing) AndAlso (vTemp IsNot DBNull.Value) Then
                        If TypeOf (vTemp) Is System.String Then
                            ADDRESS_ENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(vTemp, String))
                        Else
                            ADDRESS_ENDDATE = vTemp
                        End If
                    End If
                End If
            End If


            ' The addressee and salutation formats each come as a type code and a function id. All
            ' four are read independently, so any combination of them may be set.
            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYADDRESSEE_NAMEFORMATTYPECODEID", gTemp) Then
                PRIMARYADDRESSEE_NAMEFORMATTYPECODEID = gTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID", gTemp) Then
                PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID = gTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYSALUTATION_NAMEFORMATTYPECODEID", gTemp) Then
                PRIMARYSALUTATION_NAMEFORMATTYPECODEID = gTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYSALUTATION_NAMEFORMATFUNCTIONID", gTemp) Then
                PRIMARYSALUTATION_NAMEFORMATFUNCTIONID = gTemp
            End If


            ' ISDECEASED and DECEASEDDATE are read independently. A date may be stored while the
            ' flag stays False, and the flag may be True with no date.
            bolTemp = False
            If dfi.TryGetValueForPropertyAssignment("ISDECEASED", bolTemp) Then
                ISDECEASED = bolTemp
            End If


            vTemp = Nothing
            dffv = Nothing
            ' The deceased date accepts the same text-or-typed fuzzy-date input as BIRTHDATE.
            If dfi.TryGetValue("DECEASEDDATE", dffv) Then
                If (Not dffv Is Nothing) Then
                    vTemp = dffv.Value
                    If (Not vTemp Is Nothing) AndAlso (vTemp IsNot DBNull.Value) Then
                        If TypeOf (vTemp) Is System.String Then
                            DECEASEDDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(vTemp, String))
                        Else
                            DECEASEDDATE = vTemp
                        End If
                    End If
                End If
            End If


            ' The EDUCATIONALHISTORY_ keys describe a single education record held in flat
            ' properties, not a collection.
            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID", gTemp) Then
                EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID = gTemp
            End If


            bolTemp = False
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_ISPRIMARYRECORD", bolTemp) Then
                EDUCATIONALHISTORY_ISPRIMARYRECORD = bolTemp
            End If


            ' The constituency status uses its own enum type. The byte is cast without a range
            ' check, just as for the gender fields.
            bTemp = 0
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE", bTemp) Then
                EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE = CType(bTemp, EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES)
            End If


            vTemp = Nothing
            dffv = Nothing
            ' The class year is treated as an integer count, so a string value goes through
            ' DataListStringValueToInt rather than a date converter.
            If dfi.TryGetValue("EDUCATIONALHISTORY_CLASSOF", dffv) Then
                If (Not dffv Is Nothing) Then
                    vTemp = dffv.Value
                    If (Not vTemp Is Nothing) AndAlso (vTemp IsNot DBNull.Value) Then
                        If TypeOf (vTemp) Is System.String Then
                            EDUCATIONALHISTORY_CLASSOF = DataListUtility.DataListStringValueToInt(CType(vTemp, String))
                        Else
                            EDUCATIONALHISTORY_CLASSOF = vTemp
                        End If
                    End If
                End If
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID", gTemp) Then
                EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID = gTemp
            End If


            vTemp = Nothing
            dffv = Nothing
            ' The education start date uses fuzzy-date parsing, unlike the month-day parsing used
            ' for address dates.
            If dfi.TryGetValue("EDUCATIONALHISTORY_STARTDATE", dffv) Then
                If (Not dffv Is Nothing) Then
                    vTemp = dffv.Value
                    If (Not vTemp Is Nothing) AndAlso (vTemp IsNot DBNull.Value) Then
                        If TypeOf (vTemp) Is System.String Then
                            EDUCATIONALHISTORY_STARTDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(vTemp, String))
                        Else
                            EDUCATIONALHISTORY_STARTDATE = vTemp
                        End If
                    End If
                End If
            End If


            ' Spouse data begins with a Guid id and the relationship and reciprocal type codes.
            ' The name fields follow under separate keys, and nothing here relates the id to those
            ' name values.
            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SPOUSEID", gTemp) Then
                SPOUSEID = gTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_RELATIONSHIPTYPECODEID", gTemp) Then
                SPOUSE_RELATIONSHIPTYPECODEID = gTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALTYPECODEID", gTemp) Then
                SPOUSE_RECIPROCALTYPECODEID = gTemp
            End If


            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_KEYNAME", sTemp) Then
                SPOUSE_KEYNAME = sTemp
            End If


            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_FIRSTNAME", sTemp) Then
                SPOUSE_FIRSTNAME = sTemp
            End If


            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_MIDDLENAME", sTemp) Then
                SPOUSE_MIDDLENAME = sTemp
            End If


            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_MAIDENNAME", sTemp) Then
                SPOUSE_MAIDENNAME = sTemp
            End If


            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_NICKNAME", sTemp) Then
                SPOUSE_NICKNAME = sTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_TITLECODEID", gTemp) Then
                SPOUSE_TITLECODEID = gTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_SUFFIXCODEID", gTemp) Then
                SPOUSE_SUFFIXCODEID = gTemp
            End If


            ' The spouse gender has its own enum type, SPOUSE_GENDERCODEVALUES, separate from the
            ' constituent's GENDERCODEVALUES, even though both are read as bytes.
            bTemp = 0
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_GENDERCODE", bTemp) Then
                SPOUSE_GENDERCODE = CType(bTemp, SPOUSE_GENDERCODEVALUES)
            End If


            vTemp = Nothing
            dffv = Nothing
            ' The spouse birth date repeats the fuzzy-date text-or-typed handling used for the
            ' constituent's birth date.
            If dfi.TryGetValue("SPOUSE_BIRTHDATE", dffv) Then
                If (Not dffv Is Nothing) Then
                    vTemp = dffv.Value
                    If (Not vTemp Is Nothing) AndAlso (vTemp IsNot DBNull.Value) Then
                        If TypeOf (vTemp) Is System.String Then
                            SPOUSE_BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(vTemp, String))
                        Else
                            SPOUSE_BIRTHDATE = vTemp
                        End If
                    End If
                End If
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID", gTemp) Then
                SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID = gTemp
            End If


            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_EMAILADDRESS_EMAILADDRESS", sTemp) Then
                SPOUSE_EMAILADDRESS_EMAILADDRESS = sTemp
            End If


            ' The three spouse copy flags are stored as plain Booleans, and nothing in this method
            ' acts on them or copies any data itself.
            bolTemp = False
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_COPY_ADDRESS", bolTemp) Then
                SPOUSE_COPY_ADDRESS = bolTemp
            End If


            bolTemp = False
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_COPY_PHONENUMBER", bolTemp) Then
                SPOUSE_COPY_PHONENUMBER = bolTemp
            End If


            bolTemp = False
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_COPY_EMAILADDRESS", bolTemp) Then
                SPOUSE_COPY_EMAILADDRESS = bolTemp
            End If


            ' The PRIMARYBUSINESS_ keys hold the related organization's id, relationship codes,
            ' contact details and address in flat properties that mirror the constituent's own
            ' fields.
            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESSID", gTemp) Then
                PRIMARYBUSINESSID = gTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_RELATIONSHIPTYPECODEID", gTemp) Then
                PRIMARYBUSINESS_RELATIONSHIPTYPECODEID = gTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_RECIPROCALTYPECODEID", gTemp) Then
                PRIMARYBUSINESS_RECIPROCALTYPECODEID = gTemp
            End If


            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_KEYNAME", sTemp) Then
                PRIMARYBUSINESS_KEYNAME = sTemp
            End If


            ' The business phone type, number and country are read as three separate keys, with no
            ' validation that the number suits the country.
            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PHONE_PHONETYPECODEID", gTemp) Then
                PRIMARYBUSINESS_PHONE_PHONETYPECODEID = gTemp
            End If


            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PHONE_NUMBER", sTemp) Then
                PRIMARYBUSINESS_PHONE_NUMBER = sTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PHONE_COUNTRYID", gTemp) Then
                PRIMARYBUSINESS_PHONE_COUNTRYID = gTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID", gTemp) Then
                PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID = gTemp
            End If


            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS", sTemp) Then
                PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS = sTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID", gTemp) Then
                PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID = gTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_COUNTRYID", gTemp) Then
                PRIMARYBUSINESS_ADDRESS_COUNTRYID = gTemp
            End If


            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK", sTemp) Then
                PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK = sTemp
            End If


            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_CITY", sTemp) Then
                PRIMARYBUSINESS_ADDRESS_CITY = sTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_STATEID", gTemp) Then
                PRIMARYBUSINESS_ADDRESS_STATEID = gTemp
            End If


            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_POSTCODE", sTemp) Then
                PRIMARYBUSINESS_ADDRESS_POSTCODE = sTemp
            End If


            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_CART", sTemp) Then
                PRIMARYBUSINESS_ADDRESS_CART = sTemp
            End If


            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_DPC", sTemp) Then
                PRIMARYBUSINESS_ADDRESS_DPC = sTemp
            End If


            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_LOT", sTemp) Then
                PRIMARYBUSINESS_ADDRESS_LOT = sTemp
            End If


            ' The business address do-not-mail flag is separate from ADDRESS_DONOTMAIL, so the two
            ' addresses can carry different values.
            bolTemp = False
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_DONOTMAIL", bolTemp) Then
                PRIMARYBUSINESS_ADDRESS_DONOTMAIL = bolTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_INDUSTRYCODEID", gTemp) Then
                PRIMARYBUSINESS_INDUSTRYCODEID = gTemp
            End If


            vTemp = Nothing
            dffv = Nothing
            ' The business employee count takes text or a typed integer, just like the
            ' constituent's own NUMEMPLOYEES.
            If dfi.TryGetValue("PRIMARYBUSINESS_NUMEMPLOYEES", dffv) Then
                If (Not dffv Is Nothing) Then
                    vTemp = dffv.Value
                    If (Not vTemp Is Nothing) AndAlso (vTemp IsNot DBNull.Value) Then
                        If TypeOf (vTemp) Is System.String Then
                            PRIMARYBUSINESS_NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(CType(vTemp, String))
                        Else
                            PRIMARYBUSINESS_NUMEMPLOYEES = vTemp
                        End If
                    End If
                End If
            End If


            vTemp = Nothing
            dffv = Nothing
            If dfi.TryGetValue("PRIMARYBUSINESS_NUMSUBSIDIARIES", dffv) Then
                If (Not dffv Is Nothing) Then
                    vTemp = dffv.Value
                    If (Not vTemp Is Nothing) AndAlso (vTemp IsNot DBNull.Value) Then
                        If TypeOf (vTemp) Is System.String Then
                            PRIMARYBUSINESS_NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(CType(vTemp, String))
                        Else
                            PRIMARYBUSINESS_NUMSUBSIDIARIES = vTemp
                        End If
                    End If
                End If
            End If


            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_WEBADDRESS", sTemp) Then
                PRIMARYBUSINESS_WEBADDRESS = sTemp
            End If


            ' The business parent id is read as a Guid, independently of PRIMARYBUSINESSID.
            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PARENTCORPID", gTemp) Then
                PRIMARYBUSINESS_PARENTCORPID = gTemp
            End If


            vTemp = Nothing
            dffv = Nothing
            ' CONSTITUENCY rows are rebuilt into CONSTITUENCY_DATAITEM objects. An empty incoming
            ' list replaces existing rows with a zero-length array, while a missing or null value
            ' keeps them.
            If dfi.TryGetValue("CONSTITUENCY", dffv) Then
                If Not dffv Is Nothing Then
                    vTemp = dffv.Value
                    If (Not vTemp Is Nothing) AndAlso (vTemp IsNot DBNull.Value) Then
                        vTemp = vTemp.Items
                        If vTemp IsNot Nothing Then
                            Dim dict As List(Of CONSTITUENCY_DATAITEM) = New List(Of CONSTITUENCY_DATAITEM)
                            For Each dfiTemp As Eltelix.DorveTec.Xmltypes.DataForms.DataFormItem In vTemp
                                Dim propTemp As New CONSTITUENCY_DATAITEM
                                propTemp.SetValues(dfiTemp)
                                dict.Add(propTemp)
                            Next
                            vTemp = (dict.ToArray)
                            CONSTITUENCY = vTemp
                        End If
                    End If
                End If
            End If


            vTemp = Nothing
            dffv = Nothing
            ' INTEREST follows the same collection pattern, so a malformed child item stops the
            ' loop before INTEREST is assigned.
            If dfi.TryGetValue("INTEREST", dffv) Then
                If Not dffv Is Nothing Then
                    vTemp = dffv.Value
                    If (Not vTemp Is Nothing) AndAlso (vTemp IsNot DBNull.Value) Then
                        vTemp = vTemp.Items
                        If vTemp IsNot Nothing Then
                            Dim dict As List(Of INTEREST_DATAITEM) = New List(Of INTEREST_DATAITEM)
                            For Each dfiTemp As Eltelix.DorveTec.Xmltypes.DataForms.DataFormItem In vTemp
                                Dim propTemp As New INTEREST_DATAITEM
                                propTemp.SetValues(dfiTemp)
                                dict.Add(propTemp)
                            Next
                            vTemp = (dict.ToArray)
                            INTEREST = vTemp
                        End If
                    End If
                End If
            End If


            ' The security attribute id is read like any other Guid, so a successful read that
            ' yields Guid.Empty still overwrites the property.
            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("CONSTIT_SECURITY_ATTRIBUTEID", gTemp) Then
                CONSTIT_SECURITY_ATTRIBUTEID = gTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("GROUPTYPEID", gTemp) Then
                GROUPTYPEID = gTemp
            End If


            ' Like the address validation date, the group start date goes through the nullable
            ' datTemp and gets no string parsing step.
            If dfi.TryGetValueForPropertyAssignment("GROUPSTARTDATE", datTemp) Then
                GROUPSTARTDATE = datTemp
            End If


            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("GROUPDESCRIPTION", sTemp) Then
                GROUPDESCRIPTION = sTemp
            End If


            vTemp = Nothing
            dffv = Nothing
            ' Group member rows are each deserialized by GROUPMEMBERS_DATAITEM.SetValues, keeping
            ' the incoming order, before the array is assigned.
            If dfi.TryGetValue("GROUPMEMBERS", dffv) Then
                If Not dffv Is Nothing Then
                    vTemp = dffv.Value
                    If (Not vTemp Is Nothing) AndAlso (vTemp IsNot DBNull.Value) Then
                        vTemp = vTemp.Items
                        If vTemp IsNot Nothing Then
                            Dim dict As List(Of GROUPMEMBERS_DATAITEM) = New List(Of GROUPMEMBERS_DATAITEM)
                            For Each dfiTemp As Eltelix.DorveTec.Xmltypes.DataForms.DataFormItem In vTemp
                                Dim propTemp As New GROUPMEMBERS_DATAITEM
                                propTemp.SetValues(dfiTemp)
                                dict.Add(propTemp)
                            Next
                            vTemp = (dict.ToArray)
                            GROUPMEMBERS = vTemp
                        End If
                    End If
                End If
            End If


            ' These four education ids are independent Guid reads. No rule here links the catalog
            ' program to the program code, or the catalog degree to the award code.
            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID", gTemp) Then
                EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID = gTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID", gTemp) Then
                EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID = gTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID", gTemp) Then
                EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID = gTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID", gTemp) Then
                EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID = gTemp
            End If


            vTemp = Nothing
            dffv = Nothing
            ' The preferred class year uses integer conversion, just like
            ' EDUCATIONALHISTORY_CLASSOF, and the two values are not compared.
            If dfi.TryGetValue("EDUCATIONALHISTORY_PREFERREDCLASSYEAR", dffv) Then
                If (Not dffv Is Nothing) Then
                    vTemp = dffv.Value
                    If (Not vTemp Is Nothing) AndAlso (vTemp IsNot DBNull.Value) Then
                        If TypeOf (vTemp) Is System.String Then
                            EDUCATIONALHISTORY_PREFERREDCLASSYEAR = DataListUtility.DataListStringValueToInt(CType(vTemp, String))
                        Else
                            EDUCATIONALHISTORY_PREFERREDCLASSYEAR = vTemp
                        End If
                    End If
                End If
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID", gTemp) Then
                EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID = gTemp
            End If


            vTemp = Nothing
            dffv = Nothing
            ' The source date is parsed as a fuzzy date when it arrives as text.
            If dfi.TryGetValue("EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE", dffv) Then
                If (Not dffv Is Nothing) Then
                    vTemp = dffv.Value
                    If (Not vTemp Is Nothing) AndAlso (vTemp IsNot DBNull.Value) Then
                        If TypeOf (vTemp) Is System.String Then
                            EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(vTemp, String))
                        Else
                            EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE = vTemp
                        End If
                    End If
                End If
            End If


            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_COMMENT", sTemp) Then
                EDUCATIONALHISTORY_COMMENT = sTemp
            End If


            vTemp = Nothing
            dffv = Nothing
            ' Affiliated and unaffiliated additional information are two separate collections,
            ' each with its own row type and its own null and empty handling.
            If dfi.TryGetValue("AFFILIATEDADDITIONALINFORMATION", dffv) Then
                If Not dffv Is Nothing Then
                    vTemp = dffv.Value
                    If (Not vTemp Is Nothing) AndAlso (vTemp IsNot DBNull.Value) Then
                        vTemp = vTemp.Items
                        If vTemp IsNot Nothing Then
                            Dim dict As List(Of AFFILIATEDADDITIONALINFORMATION_DATAITEM) = New List(Of AFFILIATEDADDITIONALINFORMATION_DATAITEM)
                            For Each dfiTemp As Eltelix.DorveTec.Xmltypes.DataForms.DataFormItem In vTemp
                                Dim propTemp As New AFFILIATEDADDITIONALINFORMATION_DATAITEM
                                propTemp.SetValues(dfiTemp)
                                dict.Add(propTemp)
                            Next
                            vTemp = (dict.ToArray)
                            AFFILIATEDADDITIONALINFORMATION = vTemp
                        End If
                    End If
                End If
            End If


            vTemp = Nothing
            dffv = Nothing
            If dfi.TryGetValue("UNAFFILIATEDADDITIONALINFORMATION", dffv) Then
                If Not dffv Is Nothing Then
                    vTemp = dffv.Value
                    If (Not vTemp Is Nothing) AndAlso (vTemp IsNot DBNull.Value) Then
                        vTemp = vTemp.Items
                        If vTemp IsNot Nothing Then
                            Dim dict As List(Of UNAFFILIATEDADDITIONALINFORMATION_DATAITEM) = New List(Of UNAFFILIATEDADDITIONALINFORMATION_DATAITEM)
                            For Each dfiTemp As Eltelix.DorveTec.Xmltypes.DataForms.DataFormItem In vTemp
                                Dim propTemp As New UNAFFILIATEDADDITIONALINFORMATION_DATAITEM
                                propTemp.SetValues(dfiTemp)
                                dict.Add(propTemp)
                            Next
                            vTemp = (dict.ToArray)
                            UNAFFILIATEDADDITIONALINFORMATION = vTemp
                        End If
                    End If
                End If
            End If


            vTemp = Nothing
            dffv = Nothing
            ' Educational involvement rows are rebuilt through EDUCATIONALINVOLVEMENT_DATAITEM. A
            ' null Items leaves the existing array alone.
            If dfi.TryGetValue("EDUCATIONALINVOLVEMENT", dffv) Then
                If Not dffv Is Nothing Then
                    vTemp = dffv.Value
                    If (Not vTemp Is Nothing) AndAlso (vTemp IsNot DBNull.Value) Then
                        vTemp = vTemp.Items
                        If vTemp IsNot Nothing Then
                            Dim dict As List(Of EDUCATIONALINVOLVEMENT_DATAITEM) = New List(Of EDUCATIONALINVOLVEMENT_DATAITEM)
                            For Each dfiTemp As Eltelix.DorveTec.Xmltypes.DataForms.DataFormItem In vTemp
                                Dim propTemp As New EDUCATIONALINVOLVEMENT_DATAITEM
                                propTemp.SetValues(dfiTemp)
                                dict.Add(propTemp)
                            Next
                            vTemp = (dict.ToArray)
                            EDUCATIONALINVOLVEMENT = vTemp
                        End If
                    End If
                End If
            End If


            vTemp = Nothing
            dffv = Nothing
            ' The graduation and leaving dates both accept fuzzy-date text, and their order
            ' relative to each other or to the start date is not checked here.
            If dfi.TryGetValue("EDUCATIONALHISTORY_DATEGRADUATED", dffv) Then
                If (Not dffv Is Nothing) Then
                    vTemp = dffv.Value
                    If (Not vTemp Is Nothing) AndAlso (vTemp IsNot DBNull.Value) Then
                        If TypeOf (vTemp) Is System.String Then
                            EDUCATIONALHISTORY_DATEGRADUATED = DataListUtility.DataListStringValueToFuzzyDate(CType(vTemp, String))
                        Else
                            EDUCATIONALHISTORY_DATEGRADUATED = vTemp
                        End If
                    End If
                End If
            End If


            vTemp = Nothing
            dffv = Nothing
            If dfi.TryGetValue("EDUCATIONALHISTORY_DATELEFT", dffv) Then
                If (Not dffv Is Nothing) Then
                    vTemp = dffv.Value
                    If (Not vTemp Is Nothing) AndAlso (vTemp IsNot DBNull.Value) Then
                        If TypeOf (vTemp) Is System.String Then
                            EDUCATIONALHISTORY_DATELEFT = DataListUtility.DataListStringValueToFuzzyDate(CType(vTemp, String))
                        Else
                            EDUCATIONALHISTORY_DATELEFT = vTemp
                        End If
                    End If
                End If
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_LEVELCODEID", gTemp) Then
                EDUCATIONALHISTORY_LEVELCODEID = gTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORY_REASONCODEID", gTemp) Then
                EDUCATIONALHISTORY_REASONCODEID = gTemp
            End If


            ' The do-not-mail reason codes are read independently of the do-not-mail flags, so a
            ' reason can be stored while its flag is False.
            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_DONOTMAILREASONCODEID", gTemp) Then
                ADDRESS_DONOTMAILREASONCODEID = gTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID", gTemp) Then
                PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID = gTemp
            End If


            vTemp = Nothing
            dffv = Nothing
            ' Alternate lookup ids come through the same collection pattern. Duplicate rows are
            ' kept as they arrive, because the list does not de-duplicate.
            If dfi.TryGetValue("ALTERNATELOOKUPIDS", dffv) Then
                If Not dffv Is Nothing Then
                    vTemp = dffv.Value
                    If (Not vTemp Is Nothing) AndAlso (vTemp IsNot DBNull.Value) Then
                        vTemp = vTemp.Items
                        If vTemp IsNot Nothing Then
                            Dim dict As List(Of ALTERNATELOOKUPIDS_DATAITEM) = New List(Of ALTERNATELOOKUPIDS_DATAITEM)
                            For Each dfiTemp As Eltelix.DorveTec.Xmltypes.DataForms.DataFormItem In vTemp
                                Dim propTemp As New ALTERNATELOOKUPIDS_DATAITEM
                                propTemp.SetValues(dfiTemp)
                                dict.Add(propTemp)
                            Next
                            vTemp = (dict.ToArray)
                            ALTERNATELOOKUPIDS = vTemp
                        End If
                    End If
                End If
            End If


            ' The two primary-organization flags, one for the business and one for the
            ' constituent, are read separately and not reconciled.
            bolTemp = False
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ISPRIMARYORGANIZATION", bolTemp) Then
                PRIMARYBUSINESS_ISPRIMARYORGANIZATION = bolTemp
            End If


            bolTemp = False
            If dfi.TryGetValueForPropertyAssignment("ISPRIMARYORGANIZATION", bolTemp) Then
                ISPRIMARYORGANIZATION = bolTemp
            End If


            ' The site id is a single Guid read that follows the same Empty-reset rule as the
            ' other id fields.
            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENT_SITEID", gTemp) Then
                CONSTITUENT_SITEID = gTemp
            End If


            vTemp = Nothing
            dffv = Nothing
            ' Tax declaration rows are filled by TAXDECLARATIONS_DATAITEM.SetValues. Any exception
            ' raised inside a child's SetValues leaves TAXDECLARATIONS unassigned.
            If dfi.TryGetValue("TAXDECLARATIONS", dffv) Then
                If Not dffv Is Nothing Then
                    vTemp = dffv.Value
                    If (Not vTemp Is Nothing) AndAlso (vTemp IsNot DBNull.Value) Then
                        vTemp = vTemp.Items
                        If vTemp IsNot Nothing Then
                            Dim dict As List(Of TAXDECLARATIONS_DATAITEM) = New List(Of TAXDECLARATIONS_DATAITEM)
                            For Each dfiTemp As Eltelix.DorveTec.Xmltypes.DataForms.DataFormItem In vTemp
                                Dim propTemp As New TAXDECLARATIONS_DATAITEM
                                propTemp.SetValues(dfiTemp)
                                dict.Add(propTemp)
                            Next
                            vTemp = (dict.ToArray)
                            TAXDECLARATIONS = vTemp
                        End If
                    End If
                End If
            End If


            ' The historical start date is read through datTemp with no conversion step,
            ' separately from the month-day ADDRESS_STARTDATE.
            If dfi.TryGetValueForPropertyAssignment("ADDRESS_HISTORICALSTARTDATE", datTemp) Then
                ADDRESS_HISTORICALSTARTDATE = datTemp
            End If


            ' The contact-info copy flag is stored as a plain Boolean and is not acted on here.
            bolTemp = False
            If dfi.TryGetValueForPropertyAssignment("PRIMARYMEMBER_COPYCONTACTINFO", bolTemp) Then
                PRIMARYMEMBER_COPYCONTACTINFO = bolTemp
            End If


            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_JOBTITLE", sTemp) Then
                PRIMARYBUSINESS_JOBTITLE = sTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_JOBCATEGORYCODEID", gTemp) Then
                PRIMARYBUSINESS_JOBCATEGORYCODEID = gTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_CAREERLEVELCODEID", gTemp) Then
                PRIMARYBUSINESS_CAREERLEVELCODEID = gTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_ADDRESS_INFOSOURCECODEID", gTemp) Then
                PRIMARYBUSINESS_ADDRESS_INFOSOURCECODEID = gTemp
            End If


            ' The second title and suffix codes, for both the constituent and the spouse, are
            ' separate Guid keys read independently of the first ones.
            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("TITLE2CODEID", gTemp) Then
                TITLE2CODEID = gTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SUFFIX2CODEID", gTemp) Then
                SUFFIX2CODEID = gTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_TITLE2CODEID", gTemp) Then
                SPOUSE_TITLE2CODEID = gTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_SUFFIX2CODEID", gTemp) Then
                SPOUSE_SUFFIX2CODEID = gTemp
            End If


            vTemp = Nothing
            dffv = Nothing
            ' SOLICITCODES is the final collection read in this method. It is rebuilt in incoming
            ' order like the others.
            If dfi.TryGetValue("SOLICITCODES", dffv) Then
                If Not dffv Is Nothing Then
                    vTemp = dffv.Value
                    If (Not vTemp Is Nothing) AndAlso (vTemp IsNot DBNull.Value) Then
                        vTemp = vTemp.Items
                        If vTemp IsNot Nothing Then
                            Dim dict As List(Of SOLICITCODES_DATAITEM) = New List(Of SOLICITCODES_DATAITEM)
                            For Each dfiTemp As Eltelix.DorveTec.Xmltypes.DataForms.DataFormItem In vTemp
                                Dim propTemp As New SOLICITCODES_DATAITEM
                                propTemp.SetValues(dfiTemp)
                                dict.Add(propTemp)
                            Next
                            vTemp = (dict.ToArray)
                            SOLICITCODES = vTemp
                        End If
                    End If
                End If
            End If


            ' Job division and department are free-text strings, while the job schedule that
            ' follows is a code id.
            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_JOBDIVISION", sTemp) Then
                PRIMARYBUSINESS_JOBDIVISION = sTemp
            End If


            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_JOBDEPARTMENT", sTemp) Then
                PRIMARYBUSINESS_JOBDEPARTMENT = sTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_JOBSCHEDULECODEID", gTemp) Then
                PRIMARYBUSINESS_JOBSCHEDULECODEID = gTemp
            End If


            ' The SIMPLELIST variants use keys distinct from the matching relationship and
            ' reciprocal fields read earlier. Both versions can therefore be set at once, and this
            ' method does not choose between them.
            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST", gTemp) Then
                SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST = gTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST", gTemp) Then
                SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST = gTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST", gTemp) Then
                PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST = gTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST", gTemp) Then
                PRIMARYBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST = gTemp
            End If


            ' The ethnicity, religion, target and income codes are independent Guid lookups.
            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ETHNICITYCODEID", gTemp) Then
                ETHNICITYCODEID = gTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RELIGIONCODEID", gTemp) Then
                RELIGIONCODEID = gTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("TARGETCODEID", gTemp) Then
                TARGETCODEID = gTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("INCOMECODEID", gTemp) Then
                INCOMECODEID = gTemp
            End If


            ' The birthplace is stored as free text.
            sTemp = Nothing
            If dfi.TryGetValueForPropertyAssignment("BIRTHPLACE", sTemp) Then
                BIRTHPLACE = sTemp
            End If


            bolTemp = False
            ' The soft-credit existence flag and its match factor are read separately, so a factor
            ' can be stored while the flag is False.
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS", bolTemp) Then
                PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = bolTemp
            End If


            vTemp = Nothing
            dffv = Nothing
            ' Match factors use DataListStringValueToDec when they arrive as text, keeping
            ' fractional values that the integer converter would not handle. A typed decimal is
            ' assigned directly.
            If dfi.TryGetValue("PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR", dffv) Then
                If (Not dffv Is Nothing) Then
                    vTemp = dffv.Value
                    If (Not vTemp Is Nothing) AndAlso (vTemp IsNot DBNull.Value) Then
                        If TypeOf (vTemp) Is System.String Then
                            PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(vTemp, String))
                        Else
                            PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR = vTemp
                        End If
                    End If
                End If
            End If


            bolTemp = False
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", bolTemp) Then
                PRIMARYBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = bolTemp
            End If


            vTemp = Nothing
            dffv = Nothing
            ' The reciprocal match factor is handled like the primary one, with decimal conversion
            ' for strings and direct assignment otherwise.
            If dfi.TryGetValue("PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR", dffv) Then
                If (Not dffv Is Nothing) Then
                    vTemp = dffv.Value
                    If (Not vTemp Is Nothing) AndAlso (vTemp IsNot DBNull.Value) Then
                        If TypeOf (vTemp) Is System.String Then
                            PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(vTemp, String))
                        Else
                            PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR = vTemp
                        End If
                    End If
                End If
            End If


            ' The primary and reciprocal recognition type codes for the business are independent
            ' Guid reads.
            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_PRIMARYRECOGNITIONTYPECODEID", gTemp) Then
                PRIMARYBUSINESS_PRIMARYRECOGNITIONTYPECODEID = gTemp
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_RECIPROCALRECOGNITIONTYPECODEID", gTemp) Then
                PRIMARYBUSINESS_RECIPROCALRECOGNITIONTYPECODEID = gTemp
            End If


            ' The three email start dates share datTemp, each going through
            ' TryGetValueForPropertyAssignment with no string parsing step.
            If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS_STARTDATE", datTemp) Then
                EMAILADDRESS_STARTDATE = datTemp
            End If


            If dfi.TryGetValueForPropertyAssignment("SPOUSE_EMAILADDRESS_STARTDATE", datTemp) Then
                SPOUSE_EMAILADDRESS_STARTDATE = datTemp
            End If


            If dfi.TryGetValueForPropertyAssignment("PRIMARYBUSINESS_EMAILADDRESS_STARTDATE", datTemp) Then
                PRIMARYBUSINESS_EMAILADDRESS_STARTDATE = datTemp
            End If


            ' The spouse soft-credit fields mirror the business ones: a Boolean existence flag,
            ' then a decimal match factor read from text or a typed value.
            bolTemp = False
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS", bolTemp) Then
                SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = bolTemp
            End If


            vTemp = Nothing
            dffv = Nothing
            If dfi.TryGetValue("SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR", dffv) Then
                If (Not dffv Is Nothing) Then
                    vTemp = dffv.Value
                    If (Not vTemp Is Nothing) AndAlso (vTemp IsNot DBNull.Value) Then
                        If TypeOf (vTemp) Is System.String Then
                            SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(vTemp, String))
                        Else
                            SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR = vTemp
                        End If
                    End If
                End If
            End If


            bolTemp = False
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", bolTemp) Then
                SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = bolTemp
            End If


            vTemp = Nothing
            dffv = Nothing
            ' The spouse's reciprocal factor is the last raw-value read. Like the others, it
            ' leaves the property untouched when the value is null or DBNull.
            If dfi.TryGetValue("SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR", dffv) Then
                If (Not dffv Is Nothing) Then
                    vTemp = dffv.Value
                    If (Not vTemp Is Nothing) AndAlso (vTemp IsNot DBNull.Value) Then
                        If TypeOf (vTemp) Is System.String Then
                            SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(vTemp, String))
                        Else
                            SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR = vTemp
                        End If
                    End If
                End If
            End If


            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_PRIMARYRECOGNITIONTYPECODEID", gTemp) Then
                SPOUSE_PRIMARYRECOGNITIONTYPECODEID = gTemp
            End If


            ' The last lookup. After it, the object holds every field the item supplied, layered
            ' over the values it held before the call.
            gTemp = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALRECOGNITIONTYPECODEID", gTemp) Then
                SPOUSE_RECIPROCALRECOGNITIONTYPECODEID = gTemp
            End If

        End Sub
    End Class
End Namespace
