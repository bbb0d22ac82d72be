Imports System.CodeDom.Compiler

Namespace AddForms.Constituent
    ''' <summary>
    ''' Holds every field of the constituent update batch template add form as typed properties.
    ''' SetValues converts them from a DataFormItem, and BuildDataFormItemForSave converts them
    ''' back. Each string key must match the form's field ID exactly in both directions. Renaming a
    ''' property does not change its key, and a key that no longer matches stops that field from
    ''' loading.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentUpdateBatchTemplateAddFormData
        Inherits Eltelix.DorveTec.WebAPI.AddFormData

        ''' <summary>
        ''' Members take implicit values 0 to 3 in declaration order, and SetValues casts the form's
        ''' byte directly onto them. Reordering, inserting or removing a member changes which
        ''' constituent type a stored byte selects.
        ''' </summary>
        Public Enum CONSTITUENTTYPECODEVALUES
            ''' <summary>
            ''' Worked mapping for the byte cast in SetValues: a stored byte 0 loads as Individual,
            ''' 1 as Organization, 2 as Household and 3 as Constituent_Group. Because Individual is
            ''' 0, it is also the value a fresh instance holds before any load. A loaded 0 therefore
            ''' leaves the property looking exactly as if nothing had been loaded.
            ''' </summary>
            Individual
            Organization
            Household
            Constituent_Group
        End Enum
        ''' <summary>
        ''' Defaults to Individual. An enum is never Nothing, so this field is always written on
        ''' save, even when the form did not supply it.
        ''' </summary>
        Public Property CONSTITUENTTYPECODE As CONSTITUENTTYPECODEVALUES = CONSTITUENTTYPECODEVALUES.Individual
        ''' <summary>
        ''' Same positional mapping as CONSTITUENTTYPECODEVALUES: Unknown is 0, Male is 1, Female is
        ''' 2.
        ''' </summary>
        Public Enum GENDERCODEVALUES
            ''' <summary>
            ''' Unknown is 0, so it matches both the declared default of GENDERCODE and a loaded
            ''' byte of 0. A byte of 1 loads as Male and a byte of 2 as Female. GENDERCODE changes
            ''' only when the byte read for its key returns True.
            ''' </summary>
            Unknown
            Male
            Female
        End Enum
        ''' <summary>
        ''' Defaults to Unknown. Like every enum property here, it is always sent on save.
        ''' </summary>
        Public Property GENDERCODE As GENDERCODEVALUES = GENDERCODEVALUES.Unknown
        ''' <summary>
        ''' A separate type from GENDERCODEVALUES even though the members match. The two properties
        ''' cannot be assigned to each other without a cast. The member order decides how the spouse
        ''' gender byte is read.
        ''' </summary>
        Public Enum SPOUSE_GENDERCODEVALUES
            ''' <summary>
            ''' The spouse members mirror GENDERCODEVALUES position for position, so the same stored
            ''' byte gives the same member name in both enums. For example, a byte of 2 loads as
            ''' Female in either property.
            ''' </summary>
            Unknown
            Male
            Female
        End Enum
        ''' <summary>
        ''' Starts at Unknown independently of GENDERCODE. Loading the constituent's gender never
        ''' touches this property. An item that carries only GENDERCODE therefore still saves
        ''' SPOUSE_GENDERCODE as Unknown, because an enum value is always handed on with a value.
        ''' </summary>
        Public Property SPOUSE_GENDERCODE As SPOUSE_GENDERCODEVALUES = SPOUSE_GENDERCODEVALUES.Unknown

        ''' <summary>
        ''' Starts as False rather than Nothing, so a new instance sends VALIDATEONLY explicitly
        ''' unless a caller sets it to Nothing.
        ''' </summary>
        Public Property VALIDATEONLY As Nullable(Of Boolean) = False
        ''' <summary>
        ''' Sent on save through ToStorageString, not as the FuzzyDate itself.
        ''' </summary>
        Public Property BIRTHDATE As FuzzyDate
        ''' <summary>
        ''' String fields like this one are written only when the read of the same key returns True.
        ''' An item without FIRSTNAME therefore keeps whatever the instance already held. This class
        ''' applies no trimming, casing or length rule to the text on load or on save.
        ''' </summary>
        Public Property FIRSTNAME As String
        ''' <summary>
        ''' Has no declared default, unlike VALIDATEONLY, so it stays Nothing until a load succeeds.
        ''' A successful load passes through a plain Boolean local. Afterwards the property always
        ''' holds True or False, and it can only be Nothing again if a caller assigns Nothing.
        ''' </summary>
        Public Property GIVESANONYMOUSLY As Nullable(Of Boolean)
        ''' <summary>
        ''' Loaded and saved under the key KEYNAME by the same string rules as FIRSTNAME. Nothing in
        ''' this class requires it to be set for any constituent type, and it is read and sent
        ''' whatever CONSTITUENTTYPECODE holds.
        ''' </summary>
        Public Property KEYNAME As String
        Public Property LOOKUPID As String
        Public Property MAIDENNAME As String
        Public Property MIDDLENAME As String
        Public Property NICKNAME As String
        ''' <summary>
        ''' Code ID fields load through a plain Guid local, so a successful read always leaves
        ''' HasValue True. The property stays Nothing only when the key is absent or the read
        ''' returns False. On save, an unset one is handed on as Nothing rather than as an empty
        ''' Nullable.
        ''' </summary>
        Public Property SUFFIXCODEID As Nullable(Of Guid)
        Public Property TITLECODEID As Nullable(Of Guid)
        ''' <summary>
        ''' Read and saved under its own key, WEBADDRESS. It is unrelated to BUSINESS_WEBADDRESS,
        ''' which has a separate key and is loaded and sent on its own, so setting one never fills
        ''' the other.
        ''' </summary>
        Public Property WEBADDRESS As String

        ''' <summary>
        ''' Leaves every property at its declared default, and every collection at Nothing.
        ''' </summary>
        Public Sub New()
            ' Property initializers run right after this base call. These include the enum
            ' defaults, the False soft credit flags and the match factors of 100. Every
            ' constructor here makes the same base call, so all of them start from the same
            ' defaults before any loading.
            MyBase.New()
        End Sub
        ''' <summary>
        ''' A Nothing reply, or a reply without a DataFormItem, returns an instance that holds only
        ''' the declared defaults, with no error raised.
        ''' </summary>
        Friend Sub New(reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            ' The declared defaults are applied right after this call, before the reply is
            ' examined. An early return below therefore still leaves a fully initialized instance
            ' with every default in place.
            MyBase.New()
            ' OrElse short-circuits, so reply.DataFormItem is never read when reply itself is
            ' Nothing, and this test cannot raise a NullReferenceException.
            If reply Is Nothing OrElse reply.DataFormItem Is Nothing Then Return
            ' Hands the reply's item to the same SetValues used by the public load paths, so a
            ' reply loads by the same merge-over-defaults rules. The Nothing guard inside
            ' SetValues is never reached from here, because the item was checked just above.
            SetValues(reply.DataFormItem)
        End Sub
        ''' <summary>
        ''' SetValues returns at once for Nothing, so passing Nothing gives a default instance
        ''' rather than an exception.
        ''' </summary>
        Public Sub New(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            MyBase.New()
            ' No Nothing check is made here. The guard at the top of SetValues returns first,
            ' which leaves the instance holding only its declared defaults.
            SetValues(dfi)
        End Sub
        ''' <summary>
        ''' The XML string is parsed by the base class rather than by this class.
        ''' </summary>
        Public Sub New(dataFormItemXml As String)
            MyBase.New()
            ' MyBase makes this a non-virtual call to the base class's String overload. The only
            ' SetValuesFromDataFormItem declared in this class takes a DataFormItem, not a string.
            MyBase.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub
        ''' <summary>
        ''' One alternate lookup ID row. SetValues and BuildDataFormItemForSave are Friend, so
        ''' callers outside this assembly can only see the properties.
        ''' </summary>
        Public NotInheritable Class ALTERNATELOOKUPIDS_DATAITEM
            ''' <summary>
            ''' Read through a Guid local, so once this field is present and read, HasValue is True.
            ''' A row item without it leaves Nothing here, and the save method below hands that
            ''' Nothing on.
            ''' </summary>
            Public Property ALTERNATELOOKUPIDTYPECODEID As Nullable(Of Guid)
            ''' <summary>
            ''' Read and written under the key ALTERNATELOOKUPID, independently of the type code. A
            ''' row can carry the ID text without a type code, or a type code without text, and
            ''' neither case is rejected here.
            ''' </summary>
            Public Property ALTERNATELOOKUPID As String
            ''' <summary>
            ''' Reads one row. A field missing from the row leaves its property at Nothing, and the
            ''' save path hands it on as Nothing.
            ''' </summary>
            Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim value As Object = Nothing
                Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim strValue As String = Nothing
                Dim guidValue As Guid = Nothing
                Dim datValue As Nullable(Of DateTime)
                ' The shared Guid local is reset before each read, so every read starts from the
                ' same value rather than from a previous field's result. The property itself is
                ' written only when the read returns True.
                guidValue = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPIDTYPECODEID", guidValue) Then
                    Me.ALTERNATELOOKUPIDTYPECODEID = guidValue
                End If
                strValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPID", strValue) Then
                    Me.ALTERNATELOOKUPID = strValue
                End If
            End Sub
            ''' <summary>
            ''' Builds a new item on each call, so saved rows never share an item with an earlier
            ''' save.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim value As Object = Nothing
                ' The keys written here are the same strings that SetValues reads above. Renaming
                ' a key on only one side means a saved row no longer loads that field back.
                value = Me.ALTERNATELOOKUPIDTYPECODEID
                dfi.SetValueIfNotNull("ALTERNATELOOKUPIDTYPECODEID", value)
                value = Me.ALTERNATELOOKUPID
                dfi.SetValueIfNotNull("ALTERNATELOOKUPID", value)
                Return dfi
            End Function
        End Class
        ''' <summary>
        ''' Nothing until loaded or assigned. On save, an empty array and Nothing are not the same:
        ''' an empty array is passed on as a value, and Nothing is passed on as Nothing.
        ''' </summary>
        Public ALTERNATELOOKUPIDS() As ALTERNATELOOKUPIDS_DATAITEM
        ''' <summary>
        ''' One security attribute row holding a single ID.
        ''' </summary>
        Public NotInheritable Class SECURITYATTRIBUTES_DATAITEM
            ''' <summary>
            ''' This is the row's only field. A row item without CONSTIT_SECURITY_ATTRIBUTEID leaves
            ''' it Nothing, so the row still counts in SECURITYATTRIBUTES but hands on Nothing for
            ''' its single value when saved.
            ''' </summary>
            Public Property CONSTIT_SECURITY_ATTRIBUTEID As Nullable(Of Guid)
            Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim value As Object = Nothing
                Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim guidValue As Guid = Nothing
                guidValue = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("CONSTIT_SECURITY_ATTRIBUTEID", guidValue) Then
                    Me.CONSTIT_SECURITY_ATTRIBUTEID = guidValue
                End If
            End Sub
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim value As Object = Nothing
                value = Me.CONSTIT_SECURITY_ATTRIBUTEID
                dfi.SetValueIfNotNull("CONSTIT_SECURITY_ATTRIBUTEID", value)
                Return dfi
            End Function
        End Class
        ''' <summary>
        ''' Replaced as a whole when a loaded item carries SECURITYATTRIBUTES, with one new row per
        ''' child item, in order. It is left unchanged when the field is absent or when its value or
        ''' Items is Nothing.
        ''' </summary>
        Public SECURITYATTRIBUTES() As SECURITYATTRIBUTES_DATAITEM

        ''' <summary>
        ''' DECEASED and DECEASEDDATE are independent properties. This class does nothing to keep
        ''' them consistent with each other.
        ''' </summary>
        Public Property DECEASED As Nullable(Of Boolean)
        ''' <summary>
        ''' Loaded through the same string-or-FuzzyDate branch as BIRTHDATE and saved as its storage
        ''' string, whatever DECEASED holds at the time.
        ''' </summary>
        Public Property DECEASEDDATE As FuzzyDate
        ''' <summary>
        ''' A single site Guid read under its own key. Loading or saving it never reads or changes
        ''' the CONSTITUENT_SITES rows, and those rows never change it.
        ''' </summary>
        Public Property CONSTITUENT_SITEID As Nullable(Of Guid)
        ''' <summary>
        ''' One interest row. NOTE is optional text that is saved only when it is not Nothing.
        ''' </summary>
        Public NotInheritable Class INTERESTS_DATAITEM
            ''' <summary>
            ''' The interest code is read through a Guid local, so a present field always yields
            ''' HasValue True. NOTE loads independently, so a row can carry a note with no code.
            ''' </summary>
            Public Property CONSTITUENTINTERESTCODEID As Nullable(Of Guid)
            Public Property NOTE As String
            Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim value As Object = Nothing
                Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim strValue As String = Nothing
                Dim guidValue As Guid = Nothing
                Dim datValue As Nullable(Of DateTime)
                guidValue = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("CONSTITUENTINTERESTCODEID", guidValue) Then
                    Me.CONSTITUENTINTERESTCODEID = guidValue
                End If
                strValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("NOTE", strValue) Then
                    Me.NOTE = strValue
                End If
            End Sub
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim value As Object = Nothing
                value = Me.CONSTITUENTINTERESTCODEID
                dfi.SetValueIfNotNull("CONSTITUENTINTERESTCODEID", value)
                value = Me.NOTE
                dfi.SetValueIfNotNull("NOTE", value)
                Return dfi
            End Function
        End Class
        ''' <summary>
        ''' Nothing until loaded or assigned. A loaded INTERESTS field whose Items list is empty
        ''' gives an empty array here. That empty array is saved as an empty item array, not as
        ''' Nothing.
        ''' </summary>
        Public INTERESTS() As INTERESTS_DATAITEM

        ''' <summary>
        ''' Loaded and saved as a single Nullable Guid under PROSPECTMANAGERFUNDRAISERID. No other
        ''' property in this class is read or set from it.
        ''' </summary>
        Public Property PROSPECTMANAGERFUNDRAISERID As Nullable(Of Guid)
        ''' <summary>
        ''' One address row. ID and ADDRESSID are read and written as separate fields; the class
        ''' never copies one into the other.
        ''' </summary>
        Public NotInheritable Class ADDRESSES_DATAITEM
            ''' <summary>
            ''' Read from the key ID and saved under ID. The property name is used exactly as the
            ''' key string, so renaming the property alone does not change what is sent.
            ''' </summary>
            Public Property ID As Nullable(Of Guid)
            Public Property ADDRESSID As Nullable(Of Guid)
            ''' <summary>
            ''' Each address row carries its own UPDATEHOUSEHOLD. Phone and email rows have separate
            ''' flags with the same name, and no flag is copied between row types.
            ''' </summary>
            Public Property UPDATEHOUSEHOLD As Nullable(Of Boolean)
            Public Property ADDRESSBLOCK As String
            ''' <summary>
            ''' ENDDATE and STARTDATE hold month-day values and are sent through ToStorageString.
            ''' HISTORICALSTARTDATE and HISTORICALENDDATE are full dates and are sent as DateTime
            ''' values.
            ''' </summary>
            Public Property ENDDATE As MonthDay
            Public Property STARTDATE As MonthDay
            ''' <summary>
            ''' These full dates are read through the shared Nullable(Of DateTime) local. They are
            ''' saved as boxed DateTime values or Nothing, with no storage-string step, unlike
            ''' ENDDATE and STARTDATE above.
            ''' </summary>
            Public Property HISTORICALSTARTDATE As Nullable(Of DateTime)
            Public Property HISTORICALENDDATE As Nullable(Of DateTime)
            Public Property ADDRESSTYPECODEID As Nullable(Of Guid)
            Public Property CART As String
            ''' <summary>
            ''' Accepts a string or an already-typed integer; see SetValues for the exact shapes
            ''' allowed.
            ''' </summary>
            Public Property CERTIFICATIONDATA As Nullable(Of Integer)
            Public Property CITY As String
            Public Property CONGRESSIONALDISTRICTCODEID As Nullable(Of Guid)
            Public Property COUNTRYID As Nullable(Of Guid)
            Public Property COUNTYCODEID As Nullable(Of Guid)
            ''' <summary>
            ''' Independent of DONOTMAILREASONCODEID. A reason can be loaded or saved while this
            ''' flag is Nothing or False, and the class clears neither one when the other changes.
            ''' </summary>
            Public Property DONOTMAIL As Nullable(Of Boolean)
            Public Property DONOTMAILREASONCODEID As Nullable(Of Guid)
            Public Property DPC As String
            Public Property INFOSOURCECODEID As Nullable(Of Guid)
            ''' <summary>
            ''' No check is made across rows. Several address rows can each load or save ISPRIMARY
            ''' as True, and none is cleared when another is set.
            ''' </summary>
            Public Property ISPRIMARY As Nullable(Of Boolean)
            ''' <summary>
            ''' A full date read through the shared datValue local, like the historical dates, and
            ''' saved as a boxed DateTime or Nothing.
            ''' </summary>
            Public Property LASTVALIDATIONATTEMPTDATE As Nullable(Of DateTime)
            Public Property LOCALPRECINCTCODEID As Nullable(Of Guid)
            Public Property LOT As String
            Public Property OMITFROMVALIDATION As Nullable(Of Boolean)
            Public Property REGIONCODEID As Nullable(Of Guid)
            Public Property STATEID As Nullable(Of Guid)
            Public Property STATEHOUSEDISTRICTCODEID As Nullable(Of Guid)
            Public Property STATESENATEDISTRICTCODEID As Nullable(Of Guid)
            Public Property VALIDATIONMESSAGE As String
            Public Property POSTCODE As String
            ''' <summary>
            ''' No range or uniqueness is enforced for SEQUENCE here. Duplicate or missing sequence
            ''' numbers are passed through as given.
            ''' </summary>
            Public Property SEQUENCE As Nullable(Of Integer)
            Public Property INFOSOURCECOMMENTS As String
            ''' <summary>
            ''' A field absent from the row leaves its property unchanged. For the fields read
            ''' through TryGetValue, a Nothing or DBNull value is skipped in the same way.
            ''' </summary>
            Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim value As Object = Nothing
                Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim strValue As String = Nothing
                Dim guidValue As Guid = Nothing
                Dim datValue As Nullable(Of DateTime)
                Dim boolValue As Boolean
                guidValue = Guid.Empty
                ' ID and ADDRESSID are read in turn from separate keys, each after the Guid local
                ' is reset. A row can therefore end with either one set and the other still
                ' Nothing.
                If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                    Me.ID = guidValue
                End If
                guidValue = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("ADDRESSID", guidValue) Then
                    Me.ADDRESSID = guidValue
                End If
                ' For a Boolean, Nothing means False. A successful read stores a real Boolean in
                ' UPDATEHOUSEHOLD; a failed read leaves it at Nothing, which is distinct from
                ' False on save.
                boolValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("UPDATEHOUSEHOLD", boolValue) Then
                    Me.UPDATEHOUSEHOLD = boolValue
                End If
                strValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("ADDRESSBLOCK", strValue) Then
                    Me.ADDRESSBLOCK = strValue
                End If
                ' Month-day fields arrive either as a data-list string, converted by
                ' DataListStringValueToMonthDay, or as a MonthDay already. Nothing and DBNull
                ' leave ENDDATE untouched. Any other type throws InvalidCastException at the
                ' DirectCast.
                If dfi.TryGetValue("ENDDATE", dffv) Then
                    If dffv IsNot Nothing Then
                        value = dffv.Value
                        If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                            ' The String test comes first, so a text value never reaches the
                            ' DirectCast in the Else branch. Only non-string values are cast to
                            ' MonthDay.
                            If TypeOf value Is String Then
                                Me.ENDDATE = DataListUtility.DataListStringValueToMonthDay(DirectCast(value, String))
                            Else
                                Me.ENDDATE = DirectCast(value, MonthDay)
                            End If
                        End If
                    End If
                End If
                ' STARTDATE takes the same branch as ENDDATE. dffv and value are reused from the
                ' previous field, but each is used only inside the True branch of its own
                ' TryGetValue, so nothing carries over between the two dates.
                If dfi.TryGetValue("STARTDATE", dffv) Then
                    If dffv IsNot Nothing Then
                        value = dffv.Value
                        If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                            If TypeOf value Is String Then
                                Me.STARTDATE = DataListUtility.DataListStringValueToMonthDay(DirectCast(value, String))
                            Else
                                Me.STARTDATE = DirectCast(value, MonthDay)
                            End If
                        End If
                    End If
                End If
                ' datValue is not reset between this read and the next. Whether each historical
                ' date is written depends only on the True return of its own read.
                If dfi.TryGetValueForPropertyAssignment("HISTORICALSTARTDATE", datValue) Then
                    Me.HISTORICALSTARTDATE = datValue
                End If
                If dfi.TryGetValueForPropertyAssignment("HISTORICALENDDATE", datValue) Then
                    Me.HISTORICALENDDATE = datValue
                End If
                guidValue = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("ADDRESSTYPECODEID", guidValue) Then
                    Me.ADDRESSTYPECODEID = guidValue
                End If
                strValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("CART", strValue) Then
                    Me.CART = strValue
                End If
                ' Integer fields accept either a data-list string, parsed by
                ' DataListStringValueToInt, or a boxed Integer. DirectCast to Integer? only
                ' unboxes an exact Integer, so a boxed Long, Short or Decimal throws
                ' InvalidCastException here. A Nothing or DBNull value leaves CERTIFICATIONDATA
                ' untouched.
                If dfi.TryGetValue("CERTIFICATIONDATA", dffv) Then
                    If dffv IsNot Nothing Then
                        value = dffv.Value
                        If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                            If TypeOf value Is String Then
                                ' Text is handed to DataListStringValueToInt. How text that is not
                                ' a number turns out is decided inside that utility, not in this
                                ' method.
                                Me.CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(DirectCast(value, String))
                            Else
                                ' For a boxed Integer 5, DirectCast to Integer? yields a Nullable
                                ' holding 5, and that is the value CERTIFICATIONDATA then stores.
                                Me.CERTIFICATIONDATA = DirectCast(value, Integer?)
                            End If
                        End If
                    End If
                End If
                strValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("CITY", strValue) Then
                    Me.CITY = strValue
                End If
                guidValue = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("CONGRESSIONALDISTRICTCODEID", guidValue) Then
                    Me.CONGRESSIONALDISTRICTCODEID = guidValue
                End If
                guidValue = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("COUNTRYID", guidValue) Then
                    Me.COUNTRYID = guidValue
                End If
                guidValue = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("COUNTYCODEID", guidValue) Then
                    Me.COUNTYCODEID = guidValue
                End If
                boolValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("DONOTMAIL", boolValue) Then
                    Me.DONOTMAIL = boolValue
                End If
                guidValue = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("DONOTMAILREASONCODEID", guidValue) Then
                    Me.DONOTMAILREASONCODEID = guidValue
                End If
                strValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("DPC", strValue) Then
                    Me.DPC = strValue
                End If
                guidValue = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("INFOSOURCECODEID", guidValue) Then
                    Me.INFOSOURCECODEID = guidValue
                End If
                boolValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", boolValue) Then
                    Me.ISPRIMARY = boolValue
                End If
                If dfi.TryGetValueForPropertyAssignment("LASTVALIDATIONATTEMPTDATE", datValue) Then
                    Me.LASTVALIDATIONATTEMPTDATE = datValue
                End If
                guidValue = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("LOCALPRECINCTCODEID", guidValue) Then
                    Me.LOCALPRECINCTCODEID = guidValue
                End If
                strValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("LOT", strValue) Then
                    Me.LOT = strValue
                End If
                boolValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("OMITFROMVALIDATION", boolValue) Then
                    Me.OMITFROMVALIDATION = boolValue
                End If
                guidValue = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("REGIONCODEID", guidValue) Then
                    Me.REGIONCODEID = guidValue
                End If
                guidValue = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("STATEID", guidValue) Then
                    Me.STATEID = guidValue
                End If
                guidValue = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("STATEHOUSEDISTRICTCODEID", guidValue) Then
                    Me.STATEHOUSEDISTRICTCODEID = guidValue
                End If
                guidValue = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("STATESENATEDISTRICTCODEID", guidValue) Then
                    Me.STATESENATEDISTRICTCODEID = guidValue
                End If
                strValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("VALIDATIONMESSAGE", strValue) Then
                    Me.VALIDATIONMESSAGE = strValue
                End If
                strValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("POSTCODE", strValue) Then
                    Me.POSTCODE = strValue
                End If
                ' Follows the same string-or-Integer rule as CERTIFICATIONDATA, so a boxed
                ' non-Integer number throws.
                If dfi.TryGetValue("SEQUENCE", dffv) Then
                    If dffv IsNot Nothing Then
                        value = dffv.Value
                        If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                            If TypeOf value Is String Then
                                Me.SEQUENCE = DataListUtility.DataListStringValueToInt(DirectCast(value, String))
                            Else
                                Me.SEQUENCE = DirectCast(value, Integer?)
                            End If
                        End If
                    End If
                End If
                strValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("INFOSOURCECOMMENTS", strValue) Then
                    Me.INFOSOURCECOMMENTS = strValue
                End If
            End Sub
            ''' <summary>
            ''' Passes every property to SetValueIfNotNull in turn. ENDDATE and STARTDATE are first
            ''' turned into storage strings, so the string, not the MonthDay, is what gets checked.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim value As Object = Nothing
                value = Me.ID
                ' ID and ADDRESSID are handed on under two separate keys. One being Nothing does
                ' not stop the other from being written with its value.
                dfi.SetValueIfNotNull("ID", value)
                value = Me.ADDRESSID
                dfi.SetValueIfNotNull("ADDRESSID", value)
                value = Me.UPDATEHOUSEHOLD
                dfi.SetValueIfNotNull("UPDATEHOUSEHOLD", value)
                value = Me.ADDRESSBLOCK
                dfi.SetValueIfNotNull("ADDRESSBLOCK", value)
                ' The value handed on for ENDDATE is its storage string, produced before any null
                ' check.
                value = Me.ENDDATE.ToStorageString
                dfi.SetValueIfNotNull("ENDDATE", value)
                value = Me.STARTDATE.ToStorageString
                dfi.SetValueIfNotNull("STARTDATE", value)
                ' These full dates are boxed as DateTime or Nothing and are not converted to
                ' storage strings, unlike ENDDATE and STARTDATE just above.
                value = Me.HISTORICALSTARTDATE
                dfi.SetValueIfNotNull("HISTORICALSTARTDATE", value)
                value = Me.HISTORICALENDDATE
                dfi.SetValueIfNotNull("HISTORICALENDDATE", value)
                value = Me.ADDRESSTYPECODEID
                dfi.SetValueIfNotNull("ADDRESSTYPECODEID", value)
                value = Me.CART
                dfi.SetValueIfNotNull("CART", value)
                ' Handed on as a boxed Integer, or as Nothing, even when it was loaded from a
                ' string. The original text form is not kept anywhere in the row.
                value = Me.CERTIFICATIONDATA
                dfi.SetValueIfNotNull("CERTIFICATIONDATA", value)
                value = Me.CITY
                dfi.SetValueIfNotNull("CITY", value)
                value = Me.CONGRESSIONALDISTRICTCODEID
                dfi.SetValueIfNotNull("CONGRESSIONALDISTRICTCODEID", value)
                value = Me.COUNTRYID
                dfi.SetValueIfNotNull("COUNTRYID", value)
                value = Me.COUNTYCODEID
                dfi.SetValueIfNotNull("COUNTYCODEID", value)
                value = Me.DONOTMAIL
                dfi.SetValueIfNotNull("DONOTMAIL", value)
                value = Me.DONOTMAILREASONCODEID
                dfi.SetValueIfNotNull("DONOTMAILREASONCODEID", value)
                value = Me.DPC
                dfi.SetValueIfNotNull("DPC", value)
                value = Me.INFOSOURCECODEID
                dfi.SetValueIfNotNull("INFOSOURCECODEID", value)
                value = Me.ISPRIMARY
                dfi.SetValueIfNotNull("ISPRIMARY", value)
                value = Me.LASTVALIDATIONATTEMPTDATE
                dfi.SetValueIfNotNull("LASTVALIDATIONATTEMPTDATE", value)
                value = Me.LOCALPRECINCTCODEID
                dfi.SetValueIfNotNull("LOCALPRECINCTCODEID", value)
                value = Me.LOT
                dfi.SetValueIfNotNull("LOT", value)
                value = Me.OMITFROMVALIDATION
                dfi.SetValueIfNotNull("OMITFROMVALIDATION", value)
                value = Me.REGIONCODEID
                dfi.SetValueIfNotNull("REGIONCODEID", value)
                value = Me.STATEID
                dfi.SetValueIfNotNull("STATEID", value)
                value = Me.STATEHOUSEDISTRICTCODEID
                dfi.SetValueIfNotNull("STATEHOUSEDISTRICTCODEID", value)
                value = Me.STATESENATEDISTRICTCODEID
                dfi.SetValueIfNotNull("STATESENATEDISTRICTCODEID", value)
                value = Me.VALIDATIONMESSAGE
                dfi.SetValueIfNotNull("VALIDATIONMESSAGE", value)
                value = Me.POSTCODE
                dfi.SetValueIfNotNull("POSTCODE", value)
                value = Me.SEQUENCE
                dfi.SetValueIfNotNull("SEQUENCE", value)
                value = Me.INFOSOURCECOMMENTS
                dfi.SetValueIfNotNull("INFOSOURCECOMMENTS", value)
                Return dfi
            End Function
        End Class
        Public ADDRESSES() As ADDRESSES_DATAITEM
        ''' <summary>
        ''' One phone row. Both seasonal dates start from a MonthDay built from "0000" rather than
        ''' from Nothing. Because of that, they are always converted to a storage string on save,
        ''' even if the form never sent them.
        ''' </summary>
        Public NotInheritable Class PHONES_DATAITEM
            ''' <summary>
            ''' Phone rows have their own UPDATEHOUSEHOLD. It is read through a Boolean local like
            ''' the address flag, so a successful read stores True or False.
            ''' </summary>
            Public Property UPDATEHOUSEHOLD As Nullable(Of Boolean)
            Public Property PHONETYPECODEID As Nullable(Of Guid)
            ''' <summary>
            ''' The phone number text is stored and saved exactly as read. No format or length check
            ''' is made in this class.
            ''' </summary>
            Public Property NUMBER As String
            Public Property COUNTRYID As Nullable(Of Guid)
            ''' <summary>
            ''' As with addresses, no check across phone rows: any number of rows can hold ISPRIMARY
            ''' True at once.
            ''' </summary>
            Public Property ISPRIMARY As Nullable(Of Boolean)
            ''' <summary>
            ''' The default relies on a String-to-MonthDay conversion defined on MonthDay.
            ''' </summary>
            Public Property SEASONALSTARTDATE As MonthDay = "0000"
            Public Property SEASONALENDDATE As MonthDay = "0000"
            Public Property DONOTCALL As Nullable(Of Boolean)
            ''' <summary>
            ''' Phone SEQUENCE is loaded by the same string-or-Integer branch as the address one, so
            ''' a boxed non-Integer number throws here too. No range or uniqueness is enforced.
            ''' </summary>
            Public Property SEQUENCE As Nullable(Of Integer)
            ''' <summary>
            ''' STARTTIME and ENDTIME have no declared default, unlike the seasonal dates above.
            ''' </summary>
            Public Property STARTTIME As HourMinute
            Public Property ENDTIME As HourMinute
            ''' <summary>
            ''' Read through the datValue local and saved as a boxed DateTime or Nothing. The same
            ''' keys in an address row hold MonthDay values instead.
            ''' </summary>
            Public Property STARTDATE As Nullable(Of DateTime)
            Public Property ENDDATE As Nullable(Of DateTime)
            Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim value As Object = Nothing
                Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim strValue As String = Nothing
                Dim guidValue As Guid = Nothing
                Dim datValue As Nullable(Of DateTime)
                Dim boolValue As Boolean
                boolValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("UPDATEHOUSEHOLD", boolValue) Then
                    Me.UPDATEHOUSEHOLD = boolValue
                End If
                guidValue = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("PHONETYPECODEID", guidValue) Then
                    Me.PHONETYPECODEID = guidValue
                End If
                strValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("NUMBER", strValue) Then
                    Me.NUMBER = strValue
                End If
                guidValue = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("COUNTRYID", guidValue) Then
                    Me.COUNTRYID = guidValue
                End If
                boolValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", boolValue) Then
                    Me.ISPRIMARY = boolValue
                End If
                ' The seasonal dates accept a data-list string or a MonthDay. A missing, Nothing
                ' or DBNull value keeps the declared default, not Nothing.
                If dfi.TryGetValue("SEASONALSTARTDATE", dffv) Then
                    If dffv IsNot Nothing Then
                        value = dffv.Value
                        If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                            If TypeOf value Is String Then
                                ' A text value goes through DataListStringValueToMonthDay and
                                ' replaces the declared default. A value that is already a
                                ' MonthDay replaces it directly.
                                Me.SEASONALSTARTDATE = DataListUtility.DataListStringValueToMonthDay(DirectCast(value, String))
                            Else
                                Me.SEASONALSTARTDATE = DirectCast(value, MonthDay)
                            End If
                        End If
                    End If
                End If
                If dfi.TryGetValue("SEASONALENDDATE", dffv) Then
                    If dffv IsNot Nothing Then
                        value = dffv.Value
                        If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                            If TypeOf value Is String Then
                                Me.SEASONALENDDATE = DataListUtility.DataListStringValueToMonthDay(DirectCast(value, String))
                            Else
                                Me.SEASONALENDDATE = DirectCast(value, MonthDay)
                            End If
                        End If
                    End If
                End If
                boolValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("DONOTCALL", boolValue) Then
                    Me.DONOTCALL = boolValue
                End If
                If dfi.TryGetValue("SEQUENCE", dffv) Then
                    If dffv IsNot Nothing Then
                        value = dffv.Value
                        If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                            If TypeOf value Is String Then
                                Me.SEQUENCE = DataListUtility.DataListStringValueToInt(DirectCast(value, String))
                            Else
                                Me.SEQUENCE = DirectCast(value, Integer?)
                            End If
                        End If
                    End If
                End If
                ' Times accept a data-list string, converted by DataListStringValueToHourMinute,
                ' or an HourMinute already. Any other type throws at the DirectCast.
                If dfi.TryGetValue("STARTTIME", dffv) Then
                    If dffv IsNot Nothing Then
                        value = dffv.Value
                        If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                            If TypeOf value Is String Then
                                ' A text time is converted by DataListStringValueToHourMinute. A
                                ' value that is already an HourMinute is cast and stored as it is.
                                Me.STARTTIME = DataListUtility.DataListStringValueToHourMinute(DirectCast(value, String))
                            Else
                                Me.STARTTIME = DirectCast(value, HourMinute)
                            End If
                        End If
                    End If
                End If
                If dfi.TryGetValue("ENDTIME", dffv) Then
                    If dffv IsNot Nothing Then
                        value = dffv.Value
                        If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                            If TypeOf value Is String Then
                                Me.ENDTIME = DataListUtility.DataListStringValueToHourMinute(DirectCast(value, String))
                            Else
                                Me.ENDTIME = DirectCast(value, HourMinute)
                            End If
                        End If
                    End If
                End If
                ' In a phone row, STARTDATE and ENDDATE are full DateTime values. In an address
                ' row, the same keys are MonthDay values sent as storage strings. Code that moves
                ' rows between the two must convert them.
                If dfi.TryGetValueForPropertyAssignment("STARTDATE", datValue) Then
                    Me.STARTDATE = datValue
                End If
                If dfi.TryGetValueForPropertyAssignment("ENDDATE", datValue) Then
                    Me.ENDDATE = datValue
                End If
            End Sub
            ''' <summary>
            ''' STARTTIME, ENDTIME and both seasonal dates are converted to storage strings before
            ''' the null check. For those fields, the string is what SetValueIfNotNull receives.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                ' A new item per call, filled in declaration order. The seasonal dates and the
                ' times go through ToStorageString, while every other field is boxed as held.
                Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim value As Object = Nothing
                value = Me.UPDATEHOUSEHOLD
                dfi.SetValueIfNotNull("UPDATEHOUSEHOLD", value)
                value = Me.PHONETYPECODEID
                dfi.SetValueIfNotNull("PHONETYPECODEID", value)
                value = Me.NUMBER
                dfi.SetValueIfNotNull("NUMBER", value)
                value = Me.COUNTRYID
                dfi.SetValueIfNotNull("COUNTRYID", value)
                value = Me.ISPRIMARY
                dfi.SetValueIfNotNull("ISPRIMARY", value)
                value = Me.SEASONALSTARTDATE.ToStorageString
                dfi.SetValueIfNotNull("SEASONALSTARTDATE", value)
                value = Me.SEASONALENDDATE.ToStorageString
                dfi.SetValueIfNotNull("SEASONALENDDATE", value)
                value = Me.DONOTCALL
                dfi.SetValueIfNotNull("DONOTCALL", value)
                value = Me.SEQUENCE
                dfi.SetValueIfNotNull("SEQUENCE", value)
                ' STARTTIME and ENDTIME are sent as storage strings, so the saved item holds text
                ' for them. STARTDATE and ENDDATE below are sent as boxed DateTime values.
                value = Me.STARTTIME.ToStorageString
                dfi.SetValueIfNotNull("STARTTIME", value)
                value = Me.ENDTIME.ToStorageString
                dfi.SetValueIfNotNull("ENDTIME", value)
                value = Me.STARTDATE
                dfi.SetValueIfNotNull("STARTDATE", value)
                value = Me.ENDDATE
                dfi.SetValueIfNotNull("ENDDATE", value)
                Return dfi
            End Function
        End Class
        Public PHONES() As PHONES_DATAITEM
        ''' <summary>
        ''' One email row. It has the same household flag, primary flag and sequence as a phone row,
        ''' without times or seasonal dates.
        ''' </summary>
        Public NotInheritable Class EMAILADDRESSES_DATAITEM
            ''' <summary>
            ''' The email row flag is read through a Boolean local, so a successful read stores True
            ''' or False. It is separate from the phone and address flags with the same name.
            ''' </summary>
            Public Property UPDATEHOUSEHOLD As Nullable(Of Boolean)
            Public Property EMAILADDRESSTYPECODEID As Nullable(Of Guid)
            ''' <summary>
            ''' Email text is stored and saved as read. No format check is made in this class.
            ''' </summary>
            Public Property EMAILADDRESS As String
            Public Property ISPRIMARY As Nullable(Of Boolean)
            ''' <summary>
            ''' Loaded through the Boolean local and saved as True, False or Nothing. It is
            ''' independent of ISPRIMARY, so a primary email can also be marked here.
            ''' </summary>
            Public Property DONOTEMAIL As Nullable(Of Boolean)
            Public Property SEQUENCE As Nullable(Of Integer)
            Public Property STARTDATE As Nullable(Of DateTime)
            Public Property ENDDATE As Nullable(Of DateTime)
            Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim value As Object = Nothing
                Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim strValue As String = Nothing
                Dim guidValue As Guid = Nothing
                Dim datValue As Nullable(Of DateTime)
                Dim boolValue As Boolean
                boolValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("UPDATEHOUSEHOLD", boolValue) Then
                    Me.UPDATEHOUSEHOLD = boolValue
                End If
                guidValue = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("EMAILADDRESSTYPECODEID", guidValue) Then
                    Me.EMAILADDRESSTYPECODEID = guidValue
                End If
                strValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("EMAILADDRESS", strValue) Then
                    Me.EMAILADDRESS = strValue
                End If
                boolValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", boolValue) Then
                    Me.ISPRIMARY = boolValue
                End If
                boolValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("DONOTEMAIL", boolValue) Then
                    Me.DONOTEMAIL = boolValue
                End If
                ' Same string-or-Integer branch as the phone and address SEQUENCE, including the
                ' exception for a boxed non-Integer number.
                If dfi.TryGetValue("SEQUENCE", dffv) Then
                    If dffv IsNot Nothing Then
                        value = dffv.Value
                        If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                            If TypeOf value Is String Then
                                Me.SEQUENCE = DataListUtility.DataListStringValueToInt(DirectCast(value, String))
                            Else
                                Me.SEQUENCE = DirectCast(value, Integer?)
                            End If
                        End If
                    End If
                End If
                ' Unlike the address row, STARTDATE and ENDDATE here are full DateTime values read
                ' through datValue, the same shape as in the phone row.
                If dfi.TryGetValueForPropertyAssignment("STARTDATE", datValue) Then
                    Me.STARTDATE = datValue
                End If
                If dfi.TryGetValueForPropertyAssignment("ENDDATE", datValue) Then
                    Me.ENDDATE = datValue
                End If
            End Sub
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                ' Every email property is written in declaration order. None needs a
                ' storage-string conversion, because none of them is a MonthDay, HourMinute or
                ' FuzzyDate.
                Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim value As Object = Nothing
                value = Me.UPDATEHOUSEHOLD
                dfi.SetValueIfNotNull("UPDATEHOUSEHOLD", value)
                value = Me.EMAILADDRESSTYPECODEID
                dfi.SetValueIfNotNull("EMAILADDRESSTYPECODEID", value)
                value = Me.EMAILADDRESS
                dfi.SetValueIfNotNull("EMAILADDRESS", value)
                value = Me.ISPRIMARY
                dfi.SetValueIfNotNull("ISPRIMARY", value)
                value = Me.DONOTEMAIL
                dfi.SetValueIfNotNull("DONOTEMAIL", value)
                value = Me.SEQUENCE
                dfi.SetValueIfNotNull("SEQUENCE", value)
                value = Me.STARTDATE
                dfi.SetValueIfNotNull("STARTDATE", value)
                value = Me.ENDDATE
                dfi.SetValueIfNotNull("ENDDATE", value)
                Return dfi
            End Function
        End Class
        Public EMAILADDRESSES() As EMAILADDRESSES_DATAITEM
        ''' <summary>
        ''' One constituency row with an optional date range. DATEFROM and DATETO are not compared
        ''' here, so a reversed range passes through unchanged.
        ''' </summary>
        Public NotInheritable Class CONSTITUENCIES_DATAITEM
            ''' <summary>
            ''' The constituency code is read through a Guid local. The date range is optional and
            ''' loads separately, so a row can carry a code with no dates.
            ''' </summary>
            Public Property CONSTITUENCYCODEID As Nullable(Of Guid)
            Public Property DATEFROM As Nullable(Of DateTime)
            Public Property DATETO As Nullable(Of DateTime)
            Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim value As Object = Nothing
                Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim datValue As Nullable(Of DateTime)
                Dim guidValue As Guid
                guidValue = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("CONSTITUENCYCODEID", guidValue) Then
                    Me.CONSTITUENCYCODEID = guidValue
                End If
                ' datValue is shared by DATEFROM and DATETO without a reset between them. Each
                ' property is written only when its own read returns True.
                If dfi.TryGetValueForPropertyAssignment("DATEFROM", datValue) Then
                    Me.DATEFROM = datValue
                End If
                If dfi.TryGetValueForPropertyAssignment("DATETO", datValue) Then
                    Me.DATETO = datValue
                End If
            End Sub
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim value As Object = Nothing
                value = Me.CONSTITUENCYCODEID
                dfi.SetValueIfNotNull("CONSTITUENCYCODEID", value)
                ' Both dates are handed on as boxed DateTime or Nothing. A range open at one end
                ' saves Nothing for the missing end.
                value = Me.DATEFROM
                dfi.SetValueIfNotNull("DATEFROM", value)
                value = Me.DATETO
                dfi.SetValueIfNotNull("DATETO", value)
                Return dfi
            End Function
        End Class
        Public CONSTITUENCIES() As CONSTITUENCIES_DATAITEM

        ''' <summary>
        ''' The group, organization, spouse and business fields all sit on one flat object. None of
        ''' them is cleared or ignored here when CONSTITUENTTYPECODE changes, so stale values are
        ''' saved along with the current ones.
        ''' </summary>
        Public Property GROUPTYPEID As Nullable(Of Guid)
        ''' <summary>
        ''' Loaded and saved as plain text under GROUPDESCRIPTION, whatever CONSTITUENTTYPECODE
        ''' holds.
        ''' </summary>
        Public Property GROUPDESCRIPTION As String
        ''' <summary>
        ''' Read through the main SetValues' datValue local, which is also used for
        ''' BUSINESS_EMAILADDRESSSTARTDATE. Each write still depends only on its own read returning
        ''' True.
        ''' </summary>
        Public Property GROUPSTARTDATE As Nullable(Of DateTime)
        Public Property ORG_INDUSTRYCODEID As Nullable(Of Guid)
        ''' <summary>
        ''' Loaded through the string-or-Integer branch and saved as a boxed Integer or Nothing.
        ''' BUSINESS_NUMEMPLOYEES is a separate property under its own key.
        ''' </summary>
        Public Property ORG_NUMEMPLOYEES As Nullable(Of Integer)
        Public Property ORG_NUMSUBSIDIARIES As Nullable(Of Integer)
        Public Property ORG_PARENTCORPID As Nullable(Of Guid)
        Public Property MARITALSTATUSCODEID As Nullable(Of Guid)
        ''' <summary>
        ''' A spouse link Guid. The spouse name, birth date, gender and lookup fields next to it are
        ''' loaded and saved whether or not SPOUSE_ID has a value.
        ''' </summary>
        Public Property SPOUSE_ID As Nullable(Of Guid)
        Public Property SPOUSE_TITLECODEID As Nullable(Of Guid)
        Public Property SPOUSE_FIRSTNAME As String
        Public Property SPOUSE_NICKNAME As String
        Public Property SPOUSE_MIDDLENAME As String
        Public Property SPOUSE_MAIDENNAME As String
        Public Property SPOUSE_LASTNAME As String
        Public Property SPOUSE_SUFFIXCODEID As Nullable(Of Guid)
        ''' <summary>
        ''' Uses the same string-or-FuzzyDate load and storage-string save as BIRTHDATE, but writes
        ''' only to the spouse property.
        ''' </summary>
        Public Property SPOUSE_BIRTHDATE As FuzzyDate
        Public Property SPOUSE_LOOKUPID As String
        Public Property SPOUSE_RELATIONSHIPTYPECODEID As Nullable(Of Guid)
        Public Property SPOUSE_RECIPROCALTYPECODEID As Nullable(Of Guid)
        ''' <summary>
        ''' The BUSINESS_ fields form one flat group of scalars. None of them is read or saved
        ''' through a row class, unlike ADDRESSES, PHONES and EMAILADDRESSES.
        ''' </summary>
        Public Property BUSINESS_ID As Nullable(Of Guid)
        Public Property BUSINESS_ADDRESSBLOCK As String
        Public Property BUSINESS_ADDRESSTYPECODEID As Nullable(Of Guid)
        Public Property BUSINESS_CART As String
        Public Property BUSINESS_CITY As String
        Public Property BUSINESS_COUNTRYID As Nullable(Of Guid)
        ''' <summary>
        ''' Independent of BUSINESS_DONOTMAILREASONCODEID, as with the address row flag. Neither one
        ''' is cleared when the other changes.
        ''' </summary>
        Public Property BUSINESS_DONOTMAIL As Nullable(Of Boolean)
        Public Property BUSINESS_DONOTMAILREASONCODEID As Nullable(Of Guid)
        Public Property BUSINESS_DPC As String
        Public Property BUSINESS_EMAILADDRESS As String
        Public Property BUSINESS_EMAILADDRESSTYPECODEID As Nullable(Of Guid)
        Public Property BUSINESS_INDUSTRYCODEID As Nullable(Of Guid)
        Public Property BUSINESS_LOOKUPID As String
        Public Property BUSINESS_LOT As String
        Public Property BUSINESS_NAME As String
        Public Property BUSINESS_NUMEMPLOYEES As Nullable(Of Integer)
        Public Property BUSINESS_NUMSUBSIDIARIES As Nullable(Of Integer)
        Public Property BUSINESS_PARENTCORPID As Nullable(Of Guid)
        ''' <summary>
        ''' A single phone number string with its own country and type code properties. It is not
        ''' one of the PHONES rows and is never added to them.
        ''' </summary>
        Public Property BUSINESS_PHONENUMBER As String
        Public Property BUSINESS_PHONE_COUNTRYID As Nullable(Of Guid)
        Public Property BUSINESS_PHONETYPECODEID As Nullable(Of Guid)
        Public Property BUSINESS_RELATIONSHIPTYPECODEID As Nullable(Of Guid)
        Public Property BUSINESS_RECIPROCALTYPECODEID As Nullable(Of Guid)
        Public Property BUSINESS_STATEID As Nullable(Of Guid)
        Public Property BUSINESS_WEBADDRESS As String
        Public Property BUSINESS_POSTCODE As String
        ''' <summary>
        ''' The four SIMPLELIST properties are separate fields from SPOUSE_RELATIONSHIPTYPECODEID
        ''' and the related properties. Values are never copied between a property and its
        ''' SIMPLELIST counterpart.
        ''' </summary>
        Public Property SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST As Nullable(Of Guid)
        Public Property SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST As Nullable(Of Guid)
        Public Property BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST As Nullable(Of Guid)
        Public Property BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST As Nullable(Of Guid)
        ''' <summary>
        ''' The soft credit flags default to False, and the match factors default to 100. The match
        ''' factors are plain Decimal, not Nullable, so all four are always written on save, even
        ''' when the form never supplied them.
        ''' </summary>
        Public Property BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As Nullable(Of Boolean) = False
        Public Property BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR As Decimal = 100
        Public Property BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As Nullable(Of Boolean) = False
        Public Property BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR As Decimal = 100
        Public Property BUSINESS_PRIMARYRECOGNITIONTYPECODEID As Nullable(Of Guid)
        Public Property BUSINESS_RECIPROCALRECOGNITIONTYPECODEID As Nullable(Of Guid)
        ''' <summary>
        ''' A full date read through the shared datValue local and saved as a boxed DateTime or
        ''' Nothing.
        ''' </summary>
        Public Property BUSINESS_EMAILADDRESSSTARTDATE As Nullable(Of DateTime)
        Public Property SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS As Nullable(Of Boolean) = False
        Public Property SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR As Decimal = 100
        Public Property SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As Nullable(Of Boolean) = False
        Public Property SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR As Decimal = 100
        Public Property SPOUSE_PRIMARYRECOGNITIONTYPECODEID As Nullable(Of Guid)
        Public Property SPOUSE_RECIPROCALRECOGNITIONTYPECODEID As Nullable(Of Guid)
        ''' <summary>
        ''' One site row holding a single SITEID. These rows are separate from the single
        ''' CONSTITUENT_SITEID property.
        ''' </summary>
        Public NotInheritable Class CONSTITUENT_SITES_DATAITEM
            ''' <summary>
            ''' The only field of a site row. It is read through a Guid local, so a present field
            ''' always yields a value.
            ''' </summary>
            Public Property SITEID As Nullable(Of Guid)
            Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim value As Object = Nothing
                Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim guidValue As Guid = Nothing
                guidValue = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("SITEID", guidValue) Then
                    Me.SITEID = guidValue
                End If
            End Sub
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim value As Object = Nothing
                value = Me.SITEID
                dfi.SetValueIfNotNull("SITEID", value)
                Return dfi
            End Function
        End Class
        ''' <summary>
        ''' Nothing until loaded or assigned. It is replaced as a whole when a loaded item carries
        ''' CONSTITUENT_SITES, and each child item becomes one new row, in order.
        ''' </summary>
        Public CONSTITUENT_SITES() As CONSTITUENT_SITES_DATAITEM

        ''' <summary>
        ''' Loaded and saved as a single Nullable Guid. Nothing in this class checks it against any
        ''' row or other property.
        ''' </summary>
        Public Property BATCHOWNERID As Nullable(Of Guid)
        ''' <summary>
        ''' Unlike ALTERNATELOOKUPIDS_DATAITEM, these spouse rows also carry
        ''' ORIGINALALTERNATELOOKUPID, a Guid that is read and written like the other fields.
        ''' </summary>
        Public NotInheritable Class SPOUSE_ALTERNATELOOKUPIDS_DATAITEM
            Public Property ALTERNATELOOKUPIDTYPECODEID As Nullable(Of Guid)
            Public Property ALTERNATELOOKUPID As String
            ''' <summary>
            ''' Read through a Guid local after the two lookup fields. A row without it keeps
            ''' Nothing, and Nothing is handed on when the row is saved.
            ''' </summary>
            Public Property ORIGINALALTERNATELOOKUPID As Nullable(Of Guid)
            Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim value As Object = Nothing
                Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim strValue As String = Nothing
                Dim guidValue As Guid = Nothing
                Dim datValue As Nullable(Of DateTime)
                guidValue = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPIDTYPECODEID", guidValue) Then
                    Me.ALTERNATELOOKUPIDTYPECODEID = guidValue
                End If
                strValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPID", strValue) Then
                    Me.ALTERNATELOOKUPID = strValue
                End If
                guidValue = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("ORIGINALALTERNATELOOKUPID", guidValue) Then
                    Me.ORIGINALALTERNATELOOKUPID = guidValue
                End If
            End Sub
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim value As Object = Nothing
                value = Me.ALTERNATELOOKUPIDTYPECODEID
                dfi.SetValueIfNotNull("ALTERNATELOOKUPIDTYPECODEID", value)
                value = Me.ALTERNATELOOKUPID
                dfi.SetValueIfNotNull("ALTERNATELOOKUPID", value)
                value = Me.ORIGINALALTERNATELOOKUPID
                dfi.SetValueIfNotNull("ORIGINALALTERNATELOOKUPID", value)
                Return dfi
            End Function
        End Class
        ''' <summary>
        ''' Kept apart from ALTERNATELOOKUPIDS. Each array is read from and saved to its own key,
        ''' and rows are never moved or copied between them.
        ''' </summary>
        Public SPOUSE_ALTERNATELOOKUPIDS() As SPOUSE_ALTERNATELOOKUPIDS_DATAITEM

        ''' <summary>
        ''' Returns the SpecId of ConstituentUpdateBatchTemplateAddForm. This is the same for every
        ''' instance, so it identifies the form this data belongs to, not an individual record.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
            Get
                ' Read-only and evaluated on each access, so it cannot be set per instance. Two
                ' instances with different data report the same value.
                Return ConstituentUpdateBatchTemplateAddForm.SpecId
            End Get
        End Property
        ''' <summary>
        ''' Builds a new DataFormItem from the current property values on every call, including new
        ''' child items for every row.
        ''' </summary>
        Public Overrides Function ToDataFormItem() As XmlTypes.DataForms.DataFormItem
            ' The builder is Private, so this override is the only way code outside the class can
            ' get the item to save.
            Return BuildDataFormItemForSave()
        End Function
        ''' <summary>
        ''' Fills properties field by field. A field absent from the item leaves its property as it
        ''' was, so calling this on an instance that already holds data merges the two rather than
        ''' resetting. A collection field that is present replaces the whole array; rows are never
        ''' appended to an existing array.
        ''' </summary>
        Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' Guards the entry points that pass an item straight through. Without it, the first
            ' field read would throw NullReferenceException.
            If dfi Is Nothing Then Return
            Dim value As Object = Nothing
            Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            Dim strValue As String = Nothing
            Dim guidValue As Guid = Nothing
            Dim datValue As Nullable(Of DateTime)
            Dim boolValue As Boolean
            boolValue = Nothing
            ' VALIDATEONLY is read first but does not change how later fields load. A successful
            ' read replaces the False default with the loaded Boolean.
            If dfi.TryGetValueForPropertyAssignment("VALIDATEONLY", boolValue) Then
                Me.VALIDATEONLY = boolValue
            End If
            ' The type code arrives as a Byte and is cast straight onto the enum with no range
            ' check. A byte above 3 does not raise an error; it yields a CONSTITUENTTYPECODEVALUES
            ' value with no named member, and that value is later saved back unchanged.
            Dim byteValue As Byte = Nothing
            ' Nothing later in SetValues branches on this value. Individual, organization, group,
            ' spouse and business fields are all read whatever type code arrives.
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTTYPECODE", byteValue) Then
                ' Example: a byte of 2 stores Household. A byte of 0 stores Individual, the same
                ' as the default, so after a load of 0 the property cannot be told apart from no
                ' load at all.
                Me.CONSTITUENTTYPECODE = CType(byteValue, CONSTITUENTTYPECODEVALUES)
            End If
            ' A FuzzyDate arrives either as a data-list string, converted by
            ' DataListStringValueToFuzzyDate, or as a FuzzyDate already. Nothing or DBNull leaves
            ' BIRTHDATE as it was.
            If dfi.TryGetValue("BIRTHDATE", dffv) Then
                If dffv IsNot Nothing Then
                    value = dffv.Value
                    If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                        If TypeOf value Is String Then
                            ' A string goes through DataListStringValueToFuzzyDate and a FuzzyDate
                            ' is stored directly. A value of any other type throws at the
                            ' DirectCast in the Else branch.
                            Me.BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(DirectCast(value, String))
                        Else
                            Me.BIRTHDATE = DirectCast(value, FuzzyDate)
                        End If
                    End If
                End If
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("FIRSTNAME", strValue) Then
                Me.FIRSTNAME = strValue
            End If
            byteValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("GENDERCODE", byteValue) Then
                ' Example: byte 1 stores Male. A byte of 3 or more stores an unnamed
                ' GENDERCODEVALUES value, which is boxed and handed on unchanged when saved.
                Me.GENDERCODE = CType(byteValue, GENDERCODEVALUES)
            End If
            boolValue = Nothing
            ' Read through the Boolean local that was just reset. A successful read replaces any
            ' earlier value with True or False.
            If dfi.TryGetValueForPropertyAssignment("GIVESANONYMOUSLY", boolValue) Then
                Me.GIVESANONYMOUSLY = boolValue
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("KEYNAME", strValue) Then
                Me.KEYNAME = strValue
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("LOOKUPID", strValue) Then
                Me.LOOKUPID = strValue
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("MAIDENNAME", strValue) Then
                Me.MAIDENNAME = strValue
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("MIDDLENAME", strValue) Then
                Me.MIDDLENAME = strValue
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("NICKNAME", strValue) Then
                Me.NICKNAME = strValue
            End If
            guidValue = Guid.Empty
            ' SUFFIXCODEID and TITLECODEID each reset the Guid local and are written only on a
            ' True read. An item carrying one of them leaves the other as it was.
            If dfi.TryGetValueForPropertyAssignment("SUFFIXCODEID", guidValue) Then
                Me.SUFFIXCODEID = guidValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("TITLECODEID", guidValue) Then
                Me.TITLECODEID = guidValue
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("WEBADDRESS", strValue) Then
                Me.WEBADDRESS = strValue
            End If
            ' The collection value's Items member is read late-bound at run time, so a value with
            ' no Items member throws MissingMemberException. Each child item becomes a new row
            ' object, in source order. An empty Items list produces an empty array, while a
            ' Nothing Items list leaves ALTERNATELOOKUPIDS as it was.
            If dfi.TryGetValue("ALTERNATELOOKUPIDS", dffv) Then
                If dffv IsNot Nothing Then
                    value = dffv.Value
                    If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                        value = value.Items
                        If value IsNot Nothing Then
                            Dim values As New List(Of ALTERNATELOOKUPIDS_DATAITEM)
                            ' Each element must convert to a DataFormItem. Any other element type
                            ' throws InvalidCastException in the loop, and rows built before it
                            ' are discarded.
                            For Each item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In value
                                ' Each child gets a fresh row object. A field missing from one
                                ' child item stays Nothing on that row instead of carrying over
                                ' from the row before.
                                Dim xri As New ALTERNATELOOKUPIDS_DATAITEM
                                xri.SetValues(item)
                                values.Add(xri)
                            Next
                            ' The List is copied into a new array, so the property never shares
                            ' storage with the list built here.
                            value = values.ToArray
                            ' Assigned only after the loop finishes, so a child that throws part
                            ' way through leaves the previous ALTERNATELOOKUPIDS array in place.
                            ' The DirectCast always matches the array that ToArray built.
                            Me.ALTERNATELOOKUPIDS = DirectCast(value, ALTERNATELOOKUPIDS_DATAITEM())
                        End If
                    End If
                End If
            End If
            ' Same collection handling as ALTERNATELOOKUPIDS: Items is read late-bound, each child
            ' becomes one fresh row in order, and the array is replaced only after every child
            ' loads.
            If dfi.TryGetValue("SECURITYATTRIBUTES", dffv) Then
                If dffv IsNot Nothing Then
                    value = dffv.Value
                    If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                        value = value.Items
                        If value IsNot Nothing Then
                            Dim values As New List(Of SECURITYATTRIBUTES_DATAITEM)
                            For Each item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In value
                                Dim xri As New SECURITYATTRIBUTES_DATAITEM
                                xri.SetValues(item)
                                values.Add(xri)
                            Next
                            value = values.ToArray
                            Me.SECURITYATTRIBUTES = DirectCast(value, SECURITYATTRIBUTES_DATAITEM())
                        End If
                    End If
                End If
            End If
            boolValue = Nothing
            ' DECEASED is loaded on its own. DECEASEDDATE below is read whether or not this read
            ' succeeds.
            If dfi.TryGetValueForPropertyAssignment("DECEASED", boolValue) Then
                Me.DECEASED = boolValue
            End If
            ' Uses the same string-or-FuzzyDate rule as BIRTHDATE. DECEASEDDATE loads even when
            ' DECEASED is absent or False.
            If dfi.TryGetValue("DECEASEDDATE", dffv) Then
                If dffv IsNot Nothing Then
                    value = dffv.Value
                    If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                        If TypeOf value Is String Then
                            Me.DECEASEDDATE = DataListUtility.DataListStringValueToFuzzyDate(DirectCast(value, String))
                        Else
                            Me.DECEASEDDATE = DirectCast(value, FuzzyDate)
                        End If
                    End If
                End If
            End If
            guidValue = Guid.Empty
            ' CONSTITUENT_SITEID is loaded as a single value. It is not compared with the
            ' CONSTITUENT_SITES rows read later.
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENT_SITEID", guidValue) Then
                Me.CONSTITUENT_SITEID = guidValue
            End If
            ' Interest rows follow the same replace-after-loop rule. A child without NOTE leaves
            ' that row's NOTE Nothing.
            If dfi.TryGetValue("INTERESTS", dffv) Then
                If dffv IsNot Nothing Then
                    value = dffv.Value
                    If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                        value = value.Items
                        If value IsNot Nothing Then
                            Dim values As New List(Of INTERESTS_DATAITEM)
                            For Each item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In value
                                Dim xri As New INTERESTS_DATAITEM
                                xri.SetValues(item)
                                values.Add(xri)
                            Next
                            value = values.ToArray
                            Me.INTERESTS = DirectCast(value, INTERESTS_DATAITEM())
                        End If
                    End If
                End If
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PROSPECTMANAGERFUNDRAISERID", guidValue) Then
                Me.PROSPECTMANAGERFUNDRAISERID = guidValue
            End If
            ' Each child becomes a fresh ADDRESSES_DATAITEM read by its own SetValues, so that
            ' class's string, Integer and MonthDay rules apply row by row. Any row that throws
            ' leaves ADDRESSES as it was.
            If dfi.TryGetValue("ADDRESSES", dffv) Then
                If dffv IsNot Nothing Then
                    value = dffv.Value
                    If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                        value = value.Items
                        If value IsNot Nothing Then
                            Dim values As New List(Of ADDRESSES_DATAITEM)
                            For Each item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In value
                                Dim xri As New ADDRESSES_DATAITEM
                                xri.SetValues(item)
                                values.Add(xri)
                            Next
                            value = values.ToArray
                            Me.ADDRESSES = DirectCast(value, ADDRESSES_DATAITEM())
                        End If
                    End If
                End If
            End If
            ' Fresh PHONES_DATAITEM rows start with their declared seasonal defaults. A child item
            ' without seasonal dates keeps those defaults rather than Nothing.
            If dfi.TryGetValue("PHONES", dffv) Then
                If dffv IsNot Nothing Then
                    value = dffv.Value
                    If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                        value = value.Items
                        If value IsNot Nothing Then
                            Dim values As New List(Of PHONES_DATAITEM)
                            For Each item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In value
                                Dim xri As New PHONES_DATAITEM
                                xri.SetValues(item)
                                values.Add(xri)
                            Next
                            value = values.ToArray
                            Me.PHONES = DirectCast(value, PHONES_DATAITEM())
                        End If
                    End If
                End If
            End If
            ' Email rows load like phone rows but have no seasonal or time fields, so a fresh row
            ' starts with every property at Nothing.
            If dfi.TryGetValue("EMAILADDRESSES", dffv) Then
                If dffv IsNot Nothing Then
                    value = dffv.Value
                    If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                        value = value.Items
                        If value IsNot Nothing Then
                            Dim values As New List(Of EMAILADDRESSES_DATAITEM)
                            For Each item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In value
                                Dim xri As New EMAILADDRESSES_DATAITEM
                                xri.SetValues(item)
                                values.Add(xri)
                            Next
                            value = values.ToArray
                            Me.EMAILADDRESSES = DirectCast(value, EMAILADDRESSES_DATAITEM())
                        End If
                    End If
                End If
            End If
            ' Constituency rows load their code and dates per child. No check is made that date
            ' ranges in different rows do not overlap.
            If dfi.TryGetValue("CONSTITUENCIES", dffv) Then
                If dffv IsNot Nothing Then
                    value = dffv.Value
                    If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                        value = value.Items
                        If value IsNot Nothing Then
                            Dim values As New List(Of CONSTITUENCIES_DATAITEM)
                            For Each item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In value
                                Dim xri As New CONSTITUENCIES_DATAITEM
                                xri.SetValues(item)
                                values.Add(xri)
                            Next
                            value = values.ToArray
                            Me.CONSTITUENCIES = DirectCast(value, CONSTITUENCIES_DATAITEM())
                        End If
                    End If
                End If
            End If
            guidValue = Guid.Empty
            ' Group fields are read whatever CONSTITUENTTYPECODE holds, so an individual's item
            ' that carries GROUPTYPEID still sets it.
            If dfi.TryGetValueForPropertyAssignment("GROUPTYPEID", guidValue) Then
                Me.GROUPTYPEID = guidValue
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("GROUPDESCRIPTION", strValue) Then
                Me.GROUPDESCRIPTION = strValue
            End If
            If dfi.TryGetValueForPropertyAssignment("GROUPSTARTDATE", datValue) Then
                Me.GROUPSTARTDATE = datValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ORG_INDUSTRYCODEID", guidValue) Then
                Me.ORG_INDUSTRYCODEID = guidValue
            End If
            ' Employee and subsidiary counts take the string-or-Integer path. No range check is
            ' done here.
            If dfi.TryGetValue("ORG_NUMEMPLOYEES", dffv) Then
                If dffv IsNot Nothing Then
                    value = dffv.Value
                    If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                        If TypeOf value Is String Then
                            ' Example: a boxed Integer 250 takes the Else branch and stores 250.
                            ' Text takes the DataListStringValueToInt branch instead.
                            Me.ORG_NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(DirectCast(value, String))
                        Else
                            Me.ORG_NUMEMPLOYEES = DirectCast(value, Integer?)
                        End If
                    End If
                End If
            End If
            If dfi.TryGetValue("ORG_NUMSUBSIDIARIES", dffv) Then
                If dffv IsNot Nothing Then
                    value = dffv.Value
                    If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                        If TypeOf value Is String Then
                            Me.ORG_NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(DirectCast(value, String))
                        Else
                            Me.ORG_NUMSUBSIDIARIES = DirectCast(value, Integer?)
                        End If
                    End If
                End If
            End If
            ' Read through a Guid local. It is not compared with BUSINESS_PARENTCORPID, which is
            ' loaded later under its own key.
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ORG_PARENTCORPID", guidValue) Then
                Me.ORG_PARENTCORPID = guidValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("MARITALSTATUSCODEID", guidValue) Then
                Me.MARITALSTATUSCODEID = guidValue
            End If
            guidValue = Guid.Empty
            ' SPOUSE_ID loads under its own key. The spouse name fields that follow are read
            ' whether or not it is present.
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_ID", guidValue) Then
                Me.SPOUSE_ID = guidValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_TITLECODEID", guidValue) Then
                Me.SPOUSE_TITLECODEID = guidValue
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_FIRSTNAME", strValue) Then
                Me.SPOUSE_FIRSTNAME = strValue
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_NICKNAME", strValue) Then
                Me.SPOUSE_NICKNAME = strValue
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_MIDDLENAME", strValue) Then
                Me.SPOUSE_MIDDLENAME = strValue
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_MAIDENNAME", strValue) Then
                Me.SPOUSE_MAIDENNAME = strValue
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_LASTNAME", strValue) Then
                Me.SPOUSE_LASTNAME = strValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_SUFFIXCODEID", guidValue) Then
                Me.SPOUSE_SUFFIXCODEID = guidValue
            End If
            ' Same string-or-FuzzyDate branches as BIRTHDATE, writing only to SPOUSE_BIRTHDATE.
            If dfi.TryGetValue("SPOUSE_BIRTHDATE", dffv) Then
                If dffv IsNot Nothing Then
                    value = dffv.Value
                    If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                        If TypeOf value Is String Then
                            Me.SPOUSE_BIRTHDATE = DataListUtility.DataListStringValueToFuzzyDate(DirectCast(value, String))
                        Else
                            Me.SPOUSE_BIRTHDATE = DirectCast(value, FuzzyDate)
                        End If
                    End If
                End If
            End If
            ' Cast the same way as GENDERCODE. A byte above 2 yields an unnamed
            ' SPOUSE_GENDERCODEVALUES value rather than an error.
            byteValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_GENDERCODE", byteValue) Then
                Me.SPOUSE_GENDERCODE = CType(byteValue, SPOUSE_GENDERCODEVALUES)
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_LOOKUPID", strValue) Then
                Me.SPOUSE_LOOKUPID = strValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_RELATIONSHIPTYPECODEID", guidValue) Then
                Me.SPOUSE_RELATIONSHIPTYPECODEID = guidValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALTYPECODEID", guidValue) Then
                Me.SPOUSE_RECIPROCALTYPECODEID = guidValue
            End If
            guidValue = Guid.Empty
            ' The BUSINESS_ fields are read one by one under their own keys. None is derived from
            ' the address, phone or email rows loaded above.
            If dfi.TryGetValueForPropertyAssignment("BUSINESS_ID", guidValue) Then
                Me.BUSINESS_ID = guidValue
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("BUSINESS_ADDRESSBLOCK", strValue) Then
                Me.BUSINESS_ADDRESSBLOCK = strValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("BUSINESS_ADDRESSTYPECODEID", guidValue) Then
                Me.BUSINESS_ADDRESSTYPECODEID = guidValue
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("BUSINESS_CART", strValue) Then
                Me.BUSINESS_CART = strValue
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("BUSINESS_CITY", strValue) Then
                Me.BUSINESS_CITY = strValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("BUSINESS_COUNTRYID", guidValue) Then
                Me.BUSINESS_COUNTRYID = guidValue
            End If
            boolValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("BUSINESS_DONOTMAIL", boolValue) Then
                Me.BUSINESS_DONOTMAIL = boolValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("BUSINESS_DONOTMAILREASONCODEID", guidValue) Then
                Me.BUSINESS_DONOTMAILREASONCODEID = guidValue
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("BUSINESS_DPC", strValue) Then
                Me.BUSINESS_DPC = strValue
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("BUSINESS_EMAILADDRESS", strValue) Then
                Me.BUSINESS_EMAILADDRESS = strValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("BUSINESS_EMAILADDRESSTYPECODEID", guidValue) Then
                Me.BUSINESS_EMAILADDRESSTYPECODEID = guidValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("BUSINESS_INDUSTRYCODEID", guidValue) Then
                Me.BUSINESS_INDUSTRYCODEID = guidValue
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("BUSINESS_LOOKUPID", strValue) Then
                Me.BUSINESS_LOOKUPID = strValue
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("BUSINESS_LOT", strValue) Then
                Me.BUSINESS_LOT = strValue
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("BUSINESS_NAME", strValue) Then
                Me.BUSINESS_NAME = strValue
            End If
            ' BUSINESS_NUMEMPLOYEES and BUSINESS_NUMSUBSIDIARIES follow the same string-or-Integer
            ' rule as the ORG_ counts, so a boxed non-Integer number throws here as well.
            If dfi.TryGetValue("BUSINESS_NUMEMPLOYEES", dffv) Then
                If dffv IsNot Nothing Then
                    value = dffv.Value
                    If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                        If TypeOf value Is String Then
                            Me.BUSINESS_NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(DirectCast(value, String))
                        Else
                            Me.BUSINESS_NUMEMPLOYEES = DirectCast(value, Integer?)
                        End If
                    End If
                End If
            End If
            If dfi.TryGetValue("BUSINESS_NUMSUBSIDIARIES", dffv) Then
                If dffv IsNot Nothing Then
                    value = dffv.Value
                    If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                        If TypeOf value Is String Then
                            Me.BUSINESS_NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(DirectCast(value, String))
                        Else
                            Me.BUSINESS_NUMSUBSIDIARIES = DirectCast(value, Integer?)
                        End If
                    End If
                End If
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("BUSINESS_PARENTCORPID", guidValue) Then
                Me.BUSINESS_PARENTCORPID = guidValue
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("BUSINESS_PHONENUMBER", strValue) Then
                Me.BUSINESS_PHONENUMBER = strValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("BUSINESS_PHONE_COUNTRYID", guidValue) Then
                Me.BUSINESS_PHONE_COUNTRYID = guidValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("BUSINESS_PHONETYPECODEID", guidValue) Then
                Me.BUSINESS_PHONETYPECODEID = guidValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("BUSINESS_RELATIONSHIPTYPECODEID", guidValue) Then
                Me.BUSINESS_RELATIONSHIPTYPECODEID = guidValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("BUSINESS_RECIPROCALTYPECODEID", guidValue) Then
                Me.BUSINESS_RECIPROCALTYPECODEID = guidValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("BUSINESS_STATEID", guidValue) Then
                Me.BUSINESS_STATEID = guidValue
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("BUSINESS_WEBADDRESS", strValue) Then
                Me.BUSINESS_WEBADDRESS = strValue
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("BUSINESS_POSTCODE", strValue) Then
                Me.BUSINESS_POSTCODE = strValue
            End If
            guidValue = Guid.Empty
            ' The four SIMPLELIST Guids are each read under their own key, after the plain
            ' relationship codes. A SIMPLELIST value that arrives alone does not fill its plain
            ' counterpart.
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST", guidValue) Then
                Me.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST = guidValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST", guidValue) Then
                Me.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST = guidValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST", guidValue) Then
                Me.BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST = guidValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST", guidValue) Then
                Me.BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST = guidValue
            End If
            boolValue = Nothing
            ' The soft credit flag is read through the Boolean local, so a successful read
            ' replaces the False default with the loaded value.
            If dfi.TryGetValueForPropertyAssignment("BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS", boolValue) Then
                Me.BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = boolValue
            End If
            ' A non-string match factor is assigned from Object and converted to Decimal at run
            ' time. A value that cannot convert throws InvalidCastException. A Nothing or DBNull
            ' value leaves the declared default of 100 in place.
            If dfi.TryGetValue("BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR", dffv) Then
                If dffv IsNot Nothing Then
                    value = dffv.Value
                    If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                        If TypeOf value Is String Then
                            ' Example: text goes to DataListStringValueToDec, and a boxed Integer
                            ' 75 takes the Else branch and becomes 75 as a Decimal. A field absent
                            ' from the item keeps the current value, which is 100 on a fresh
                            ' instance.
                            Me.BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(DirectCast(value, String))
                        Else
                            ' This branch relies on run-time conversion, unlike the typed
                            ' DirectCast branches used for integers and dates.
                            Me.BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR = value
                        End If
                    End If
                End If
            End If
            boolValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", boolValue) Then
                Me.BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = boolValue
            End If
            ' Same string-or-run-time-conversion rule as the primary business match factor.
            If dfi.TryGetValue("BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR", dffv) Then
                If dffv IsNot Nothing Then
                    value = dffv.Value
                    If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                        If TypeOf value Is String Then
                            Me.BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(DirectCast(value, String))
                        Else
                            Me.BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR = value
                        End If
                    End If
                End If
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("BUSINESS_PRIMARYRECOGNITIONTYPECODEID", guidValue) Then
                Me.BUSINESS_PRIMARYRECOGNITIONTYPECODEID = guidValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("BUSINESS_RECIPROCALRECOGNITIONTYPECODEID", guidValue) Then
                Me.BUSINESS_RECIPROCALRECOGNITIONTYPECODEID = guidValue
            End If
            ' datValue is reused from GROUPSTARTDATE without a reset. This property is written
            ' only when its own read returns True.
            If dfi.TryGetValueForPropertyAssignment("BUSINESS_EMAILADDRESSSTARTDATE", datValue) Then
                Me.BUSINESS_EMAILADDRESSSTARTDATE = datValue
            End If
            boolValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS", boolValue) Then
                Me.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = boolValue
            End If
            ' The spouse match factors use the same branches as the business ones, so a value that
            ' cannot convert to Decimal throws InvalidCastException here too.
            If dfi.TryGetValue("SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR", dffv) Then
                If dffv IsNot Nothing Then
                    value = dffv.Value
                    If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                        If TypeOf value Is String Then
                            Me.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(DirectCast(value, String))
                        Else
                            Me.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR = value
                        End If
                    End If
                End If
            End If
            boolValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", boolValue) Then
                Me.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = boolValue
            End If
            If dfi.TryGetValue("SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR", dffv) Then
                If dffv IsNot Nothing Then
                    value = dffv.Value
                    If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                        If TypeOf value Is String Then
                            Me.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(DirectCast(value, String))
                        Else
                            Me.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR = value
                        End If
                    End If
                End If
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_PRIMARYRECOGNITIONTYPECODEID", guidValue) Then
                Me.SPOUSE_PRIMARYRECOGNITIONTYPECODEID = guidValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SPOUSE_RECIPROCALRECOGNITIONTYPECODEID", guidValue) Then
                Me.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID = guidValue
            End If
            ' Replaces CONSTITUENT_SITES the same way as the other collections, and leaves
            ' CONSTITUENT_SITEID untouched.
            If dfi.TryGetValue("CONSTITUENT_SITES", dffv) Then
                If dffv IsNot Nothing Then
                    value = dffv.Value
                    If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                        value = value.Items
                        If value IsNot Nothing Then
                            Dim values As New List(Of CONSTITUENT_SITES_DATAITEM)
                            For Each item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In value
                                Dim xri As New CONSTITUENT_SITES_DATAITEM
                                xri.SetValues(item)
                                values.Add(xri)
                            Next
                            value = values.ToArray
                            Me.CONSTITUENT_SITES = DirectCast(value, CONSTITUENT_SITES_DATAITEM())
                        End If
                    End If
                End If
            End If
            guidValue = Guid.Empty
            ' Read through a Guid local and written only on a True read. A load without it keeps
            ' the previous owner value.
            If dfi.TryGetValueForPropertyAssignment("BATCHOWNERID", guidValue) Then
                Me.BATCHOWNERID = guidValue
            End If
            ' This is the last field read. Like every collection here, the spouse lookup rows
            ' replace the array only when the field, its value and its Items are all present.
            If dfi.TryGetValue("SPOUSE_ALTERNATELOOKUPIDS", dffv) Then
                If dffv IsNot Nothing Then
                    value = dffv.Value
                    If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                        value = value.Items
                        If value IsNot Nothing Then
                            Dim values As New List(Of SPOUSE_ALTERNATELOOKUPIDS_DATAITEM)
                            For Each item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In value
                                Dim xri As New SPOUSE_ALTERNATELOOKUPIDS_DATAITEM
                                xri.SetValues(item)
                                values.Add(xri)
                            Next
                            value = values.ToArray
                            Me.SPOUSE_ALTERNATELOOKUPIDS = DirectCast(value, SPOUSE_ALTERNATELOOKUPIDS_DATAITEM())
                        End If
                    End If
                End If
            End If
        End Sub
        ''' <summary>
        ''' Writes every property in declaration order. Enum, plain Decimal and Boolean properties
        ''' that default to False are never Nothing here, so they are always handed on with a value.
        ''' String and Nullable properties left unset are handed on as Nothing.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' Value is reused for every field. A Nullable property with no value boxes to Nothing,
            ' so SetValueIfNotNull receives Nothing for it rather than an empty Nullable.
            Dim Value As Object = Nothing
            ' A new instance holds False here, so VALIDATEONLY is handed on with a value unless a
            ' caller has set it to Nothing.
            Value = Me.VALIDATEONLY
            dfi.SetValueIfNotNull("VALIDATEONLY", Value)
            ' The enum is boxed as its own enum type, not as a Byte, and is never Nothing.
            Value = Me.CONSTITUENTTYPECODE
            dfi.SetValueIfNotNull("CONSTITUENTTYPECODE", Value)
            ' BIRTHDATE is converted before the null check, so the storage string is what
            ' SetValueIfNotNull receives.
            Value = Me.BIRTHDATE.ToStorageString
            dfi.SetValueIfNotNull("BIRTHDATE", Value)
            Value = Me.FIRSTNAME
            dfi.SetValueIfNotNull("FIRSTNAME", Value)
            ' GENDERCODE is boxed as GENDERCODEVALUES, never as a Byte, and always carries a
            ' value.
            Value = Me.GENDERCODE
            dfi.SetValueIfNotNull("GENDERCODE", Value)
            ' Nothing when never loaded or assigned. Otherwise it is True or False, boxed as a
            ' Boolean.
            Value = Me.GIVESANONYMOUSLY
            dfi.SetValueIfNotNull("GIVESANONYMOUSLY", Value)
            Value = Me.KEYNAME
            dfi.SetValueIfNotNull("KEYNAME", Value)
            Value = Me.LOOKUPID
            dfi.SetValueIfNotNull("LOOKUPID", Value)
            Value = Me.MAIDENNAME
            dfi.SetValueIfNotNull("MAIDENNAME", Value)
            Value = Me.MIDDLENAME
            dfi.SetValueIfNotNull("MIDDLENAME", Value)
            Value = Me.NICKNAME
            dfi.SetValueIfNotNull("NICKNAME", Value)
            Value = Me.SUFFIXCODEID
            dfi.SetValueIfNotNull("SUFFIXCODEID", Value)
            Value = Me.TITLECODEID
            dfi.SetValueIfNotNull("TITLECODEID", Value)
            Value = Me.WEBADDRESS
            dfi.SetValueIfNotNull("WEBADDRESS", Value)
            ' Value swaps the typed row array for an array of child DataFormItems, each built by
            ' its own row. A Nothing element in the row array throws NullReferenceException on the
            ' call. A Nothing array skips the loop and is handed on as Nothing.
            Value = Me.ALTERNATELOOKUPIDS
            If Value IsNot Nothing AndAlso Value IsNot DBNull.Value Then
                Dim values As New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                ' The loop enumerates, at run time, the typed array held in Value, in index order.
                ' The child items therefore keep the order of the rows.
                For Each item As ConstituentUpdateBatchTemplateAddFormData.ALTERNATELOOKUPIDS_DATAITEM In Value
                    ' Each row builds its own new item, so the saved array shares no item with an
                    ' earlier save.
                    Dim dfiChild As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = item.BuildDataFormItemForSave
                    values.Add(dfiChild)
                Next
                ' An empty row array produces an empty DataFormItem array, which is still handed
                ' on as a value rather than as Nothing.
                Value = values.ToArray
            End If
            ' SetValueIfNotNull receives either Nothing or a DataFormItem array, never the typed
            ' row array.
            dfi.SetValueIfNotNull("ALTERNATELOOKUPIDS", Value)
            ' Security attribute rows go through the same row-to-item conversion as the alternate
            ' lookup IDs.
            Value = Me.SECURITYATTRIBUTES
            If Value IsNot Nothing AndAlso Value IsNot DBNull.Value Then
                Dim values As New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                For Each item As ConstituentUpdateBatchTemplateAddFormData.SECURITYATTRIBUTES_DATAITEM In Value
                    Dim dfiChild As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = item.BuildDataFormItemForSave
                    values.Add(dfiChild)
                Next
                Value = values.ToArray
            End If
            dfi.SetValueIfNotNull("SECURITYATTRIBUTES", Value)
            ' DECEASED is handed on as held, independent of the DECEASEDDATE conversion that
            ' follows.
            Value = Me.DECEASED
            dfi.SetValueIfNotNull("DECEASED", Value)
            ' Converted and sent whether DECEASED is True, False or Nothing.
            Value = Me.DECEASEDDATE.ToStorageString
            dfi.SetValueIfNotNull("DECEASEDDATE", Value)
            Value = Me.CONSTITUENT_SITEID
            dfi.SetValueIfNotNull("CONSTITUENT_SITEID", Value)
            Value = Me.INTERESTS
            If Value IsNot Nothing AndAlso Value IsNot DBNull.Value Then
                Dim values As New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                For Each item As ConstituentUpdateBatchTemplateAddFormData.INTERESTS_DATAITEM In Value
                    Dim dfiChild As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = item.BuildDataFormItemForSave
                    values.Add(dfiChild)
                Next
                Value = values.ToArray
            End If
            dfi.SetValueIfNotNull("INTERESTS", Value)
            Value = Me.PROSPECTMANAGERFUNDRAISERID
            dfi.SetValueIfNotNull("PROSPECTMANAGERFUNDRAISERID", Value)
            ' Each address row runs its own builder. ENDDATE and STARTDATE become storage strings
            ' inside the child items, while the historical dates stay DateTime values.
            Value = Me.ADDRESSES
            If Value IsNot Nothing AndAlso Value IsNot DBNull.Value Then
                Dim values As New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                For Each item As ConstituentUpdateBatchTemplateAddFormData.ADDRESSES_DATAITEM In Value
                    Dim dfiChild As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = item.BuildDataFormItemForSave
                    values.Add(dfiChild)
                Next
                Value = values.ToArray
            End If
            dfi.SetValueIfNotNull("ADDRESSES", Value)
            ' Phone children carry storage strings for the seasonal dates and the times, built by
            ' each row's own builder.
            Value = Me.PHONES
            If Value IsNot Nothing AndAlso Value IsNot DBNull.Value Then
                Dim values As New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                For Each item As ConstituentUpdateBatchTemplateAddFormData.PHONES_DATAITEM In Value
                    Dim dfiChild As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = item.BuildDataFormItemForSave
                    values.Add(dfiChild)
                Next
                Value = values.ToArray
            End If
            dfi.SetValueIfNotNull("PHONES", Value)
            Value = Me.EMAILADDRESSES
            If Value IsNot Nothing AndAlso Value IsNot DBNull.Value Then
                Dim values As New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                For Each item As ConstituentUpdateBatchTemplateAddFormData.EMAILADDRESSES_DATAITEM In Value
                    Dim dfiChild As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = item.BuildDataFormItemForSave
                    values.Add(dfiChild)
                Next
                Value = values.ToArray
            End If
            dfi.SetValueIfNotNull("EMAILADDRESSES", Value)
            Value = Me.CONSTITUENCIES
            If Value IsNot Nothing AndAlso Value IsNot DBNull.Value Then
                Dim values As New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                For Each item As ConstituentUpdateBatchTemplateAddFormData.CONSTITUENCIES_DATAITEM In Value
                    Dim dfiChild As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = item.BuildDataFormItemForSave
                    values.Add(dfiChild)
                Next
                Value = values.ToArray
            End If
            dfi.SetValueIfNotNull("CONSTITUENCIES", Value)
            ' Group, organization, spouse and business values are handed on whatever
            ' CONSTITUENTTYPECODE holds.
            Value = Me.GROUPTYPEID
            dfi.SetValueIfNotNull("GROUPTYPEID", Value)
            Value = Me.GROUPDESCRIPTION
            dfi.SetValueIfNotNull("GROUPDESCRIPTION", Value)
            Value = Me.GROUPSTARTDATE
            dfi.SetValueIfNotNull("GROUPSTARTDATE", Value)
            Value = Me.ORG_INDUSTRYCODEID
            dfi.SetValueIfNotNull("ORG_INDUSTRYCODEID", Value)
            ' Counts are boxed as Integer, or handed on as Nothing when unset.
            Value = Me.ORG_NUMEMPLOYEES
            dfi.SetValueIfNotNull("ORG_NUMEMPLOYEES", Value)
            Value = Me.ORG_NUMSUBSIDIARIES
            dfi.SetValueIfNotNull("ORG_NUMSUBSIDIARIES", Value)
            Value = Me.ORG_PARENTCORPID
            dfi.SetValueIfNotNull("ORG_PARENTCORPID", Value)
            Value = Me.MARITALSTATUSCODEID
            dfi.SetValueIfNotNull("MARITALSTATUSCODEID", Value)
            Value = Me.SPOUSE_ID
            dfi.SetValueIfNotNull("SPOUSE_ID", Value)
            Value = Me.SPOUSE_TITLECODEID
            dfi.SetValueIfNotNull("SPOUSE_TITLECODEID", Value)
            Value = Me.SPOUSE_FIRSTNAME
            dfi.SetValueIfNotNull("SPOUSE_FIRSTNAME", Value)
            Value = Me.SPOUSE_NICKNAME
            dfi.SetValueIfNotNull("SPOUSE_NICKNAME", Value)
            Value = Me.SPOUSE_MIDDLENAME
            dfi.SetValueIfNotNull("SPOUSE_MIDDLENAME", Value)
            Value = Me.SPOUSE_MAIDENNAME
            dfi.SetValueIfNotNull("SPOUSE_MAIDENNAME", Value)
            Value = Me.SPOUSE_LASTNAME
            dfi.SetValueIfNotNull("SPOUSE_LASTNAME", Value)
            Value = Me.SPOUSE_SUFFIXCODEID
            dfi.SetValueIfNotNull("SPOUSE_SUFFIXCODEID", Value)
            ' The spouse birth date is converted to its storage string before the null check, as
            ' BIRTHDATE is.
            Value = Me.SPOUSE_BIRTHDATE.ToStorageString
            dfi.SetValueIfNotNull("SPOUSE_BIRTHDATE", Value)
            ' Always carries a value, since SPOUSE_GENDERCODE is an enum that defaults to Unknown.
            Value = Me.SPOUSE_GENDERCODE
            dfi.SetValueIfNotNull("SPOUSE_GENDERCODE", Value)
            Value = Me.SPOUSE_LOOKUPID
            dfi.SetValueIfNotNull("SPOUSE_LOOKUPID", Value)
            Value = Me.SPOUSE_RELATIONSHIPTYPECODEID
            dfi.SetValueIfNotNull("SPOUSE_RELATIONSHIPTYPECODEID", Value)
            Value = Me.SPOUSE_RECIPROCALTYPECODEID
            dfi.SetValueIfNotNull("SPOUSE_RECIPROCALTYPECODEID", Value)
            Value = Me.BUSINESS_ID
            dfi.SetValueIfNotNull("BUSINESS_ID", Value)
            Value = Me.BUSINESS_ADDRESSBLOCK
            dfi.SetValueIfNotNull("BUSINESS_ADDRESSBLOCK", Value)
            Value = Me.BUSINESS_ADDRESSTYPECODEID
            dfi.SetValueIfNotNull("BUSINESS_ADDRESSTYPECODEID", Value)
            Value = Me.BUSINESS_CART
            dfi.SetValueIfNotNull("BUSINESS_CART", Value)
            Value = Me.BUSINESS_CITY
            dfi.SetValueIfNotNull("BUSINESS_CITY", Value)
            Value = Me.BUSINESS_COUNTRYID
            dfi.SetValueIfNotNull("BUSINESS_COUNTRYID", Value)
            Value = Me.BUSINESS_DONOTMAIL
            dfi.SetValueIfNotNull("BUSINESS_DONOTMAIL", Value)
            Value = Me.BUSINESS_DONOTMAILREASONCODEID
            dfi.SetValueIfNotNull("BUSINESS_DONOTMAILREASONCODEID", Value)
            Value = Me.BUSINESS_DPC
            dfi.SetValueIfNotNull("BUSINESS_DPC", Value)
            Value = Me.BUSINESS_EMAILADDRESS
            dfi.SetValueIfNotNull("BUSINESS_EMAILADDRESS", Value)
            Value = Me.BUSINESS_EMAILADDRESSTYPECODEID
            dfi.SetValueIfNotNull("BUSINESS_EMAILADDRESSTYPECODEID", Value)
            Value = Me.BUSINESS_INDUSTRYCODEID
            dfi.SetValueIfNotNull("BUSINESS_INDUSTRYCODEID", Value)
            Value = Me.BUSINESS_LOOKUPID
            dfi.SetValueIfNotNull("BUSINESS_LOOKUPID", Value)
            Value = Me.BUSINESS_LOT
            dfi.SetValueIfNotNull("BUSINESS_LOT", Value)
            Value = Me.BUSINESS_NAME
            dfi.SetValueIfNotNull("BUSINESS_NAME", Value)
            Value = Me.BUSINESS_NUMEMPLOYEES
            dfi.SetValueIfNotNull("BUSINESS_NUMEMPLOYEES", Value)
            Value = Me.BUSINESS_NUMSUBSIDIARIES
            dfi.SetValueIfNotNull("BUSINESS_NUMSUBSIDIARIES", Value)
            Value = Me.BUSINESS_PARENTCORPID
            dfi.SetValueIfNotNull("BUSINESS_PARENTCORPID", Value)
            Value = Me.BUSINESS_PHONENUMBER
            dfi.SetValueIfNotNull("BUSINESS_PHONENUMBER", Value)
            Value = Me.BUSINESS_PHONE_COUNTRYID
            dfi.SetValueIfNotNull("BUSINESS_PHONE_COUNTRYID", Value)
            Value = Me.BUSINESS_PHONETYPECODEID
            dfi.SetValueIfNotNull("BUSINESS_PHONETYPECODEID", Value)
            Value = Me.BUSINESS_RELATIONSHIPTYPECODEID
            dfi.SetValueIfNotNull("BUSINESS_RELATIONSHIPTYPECODEID", Value)
            Value = Me.BUSINESS_RECIPROCALTYPECODEID
            dfi.SetValueIfNotNull("BUSINESS_RECIPROCALTYPECODEID", Value)
            Value = Me.BUSINESS_STATEID
            dfi.SetValueIfNotNull("BUSINESS_STATEID", Value)
            Value = Me.BUSINESS_WEBADDRESS
            dfi.SetValueIfNotNull("BUSINESS_WEBADDRESS", Value)
            Value = Me.BUSINESS_POSTCODE
            dfi.SetValueIfNotNull("BUSINESS_POSTCODE", Value)
            ' SIMPLELIST values are handed on under their own keys, next to but separate from the
            ' plain relationship codes written above.
            Value = Me.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST
            dfi.SetValueIfNotNull("SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST", Value)
            Value = Me.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST
            dfi.SetValueIfNotNull("SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST", Value)
            Value = Me.BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST
            dfi.SetValueIfNotNull("BUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST", Value)
            Value = Me.BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST
            dfi.SetValueIfNotNull("BUSINESS_RECIPROCALTYPECODEIDSIMPLELIST", Value)
            ' False by default, so it is written with a value unless a caller has set it to
            ' Nothing.
            Value = Me.BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS
            dfi.SetValueIfNotNull("BUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS", Value)
            ' Sent even at the default of 100, because a Decimal is never Nothing.
            Value = Me.BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR
            dfi.SetValueIfNotNull("BUSINESS_PRIMARYSOFTCREDITMATCHFACTOR", Value)
            Value = Me.BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
            dfi.SetValueIfNotNull("BUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", Value)
            Value = Me.BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR
            dfi.SetValueIfNotNull("BUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR", Value)
            Value = Me.BUSINESS_PRIMARYRECOGNITIONTYPECODEID
            dfi.SetValueIfNotNull("BUSINESS_PRIMARYRECOGNITIONTYPECODEID", Value)
            Value = Me.BUSINESS_RECIPROCALRECOGNITIONTYPECODEID
            dfi.SetValueIfNotNull("BUSINESS_RECIPROCALRECOGNITIONTYPECODEID", Value)
            ' Handed on as a boxed DateTime or Nothing.
            Value = Me.BUSINESS_EMAILADDRESSSTARTDATE
            dfi.SetValueIfNotNull("BUSINESS_EMAILADDRESSSTARTDATE", Value)
            Value = Me.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS
            dfi.SetValueIfNotNull("SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS", Value)
            ' The spouse match factors work like the business ones: they are plain Decimal, so
            ' they are always handed on, and they hold 100 unless loaded or assigned.
            Value = Me.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR
            dfi.SetValueIfNotNull("SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR", Value)
            Value = Me.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
            dfi.SetValueIfNotNull("SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", Value)
            Value = Me.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR
            dfi.SetValueIfNotNull("SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR", Value)
            Value = Me.SPOUSE_PRIMARYRECOGNITIONTYPECODEID
            dfi.SetValueIfNotNull("SPOUSE_PRIMARYRECOGNITIONTYPECODEID", Value)
            Value = Me.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID
            dfi.SetValueIfNotNull("SPOUSE_RECIPROCALRECOGNITIONTYPECODEID", Value)
            ' Sent alongside CONSTITUENT_SITEID; neither value overrides the other here.
            Value = Me.CONSTITUENT_SITES
            If Value IsNot Nothing AndAlso Value IsNot DBNull.Value Then
                Dim values As New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                For Each item As ConstituentUpdateBatchTemplateAddFormData.CONSTITUENT_SITES_DATAITEM In Value
                    Dim dfiChild As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = item.BuildDataFormItemForSave
                    values.Add(dfiChild)
                Next
                Value = values.ToArray
            End If
            dfi.SetValueIfNotNull("CONSTITUENT_SITES", Value)
            ' Handed on as a boxed Guid or Nothing. It does not depend on any row collection.
            Value = Me.BATCHOWNERID
            dfi.SetValueIfNotNull("BATCHOWNERID", Value)
            ' Spouse lookup rows are built with ORIGINALALTERNATELOOKUPID included, a field the
            ' plain ALTERNATELOOKUPIDS rows do not have.
            Value = Me.SPOUSE_ALTERNATELOOKUPIDS
            If Value IsNot Nothing AndAlso Value IsNot DBNull.Value Then
                Dim values As New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                For Each item As ConstituentUpdateBatchTemplateAddFormData.SPOUSE_ALTERNATELOOKUPIDS_DATAITEM In Value
                    Dim dfiChild As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = item.BuildDataFormItemForSave
                    values.Add(dfiChild)
                Next
                Value = values.ToArray
            End If
            dfi.SetValueIfNotNull("SPOUSE_ALTERNATELOOKUPIDS", Value)
            ' The returned item is new on every call. It holds one SetValueIfNotNull attempt per
            ' property, in declaration order.
            Return dfi
        End Function
        ''' <summary>
        ''' Public entry point for loading from an item. It runs the same SetValues as the
        ''' DataFormItem constructor, so the merge-not-reset rule applies to repeated calls.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' Passes the argument straight on. A Nothing argument returns at the SetValues guard
            ' and changes nothing.
            SetValues(dataFormItem)
        End Sub
    End Class
End Namespace
