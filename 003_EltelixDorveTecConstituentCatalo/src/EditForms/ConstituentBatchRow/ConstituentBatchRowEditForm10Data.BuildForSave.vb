Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.ConstituentBatchRow
Partial Public NotInheritable Class ConstituentBatchRowEditForm10Data
    Inherits EditFormData
    ''' <summary>
    ''' Builds the item sent on save from every field of this row: one key per plain property, and
    ''' one DataFormItem array per child collection. Each key string is typed by hand and must match
    ''' the field name the saved form reads. Renaming a property does not rename its key, and a
    ''' misspelt key still compiles. Each key is written exactly once, so reordering the blocks does
    ''' not change which value any key receives.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataFormItem
        ' A fresh item is built on every call and nothing is kept between calls. The result
        ' reflects the properties at the moment of the call, so later edits need another call.
        Dim dataFormItem As DataFormItem = New DataFormItem()
        ' One Object variable carries every value, both plain fields and converted child arrays.
        ' Every block must assign it before calling SetValueIfNotNull. A new block that skipped
        ' the assignment would store the previous field's value under its own key.
        Dim objectValue As Object = Nothing

        objectValue = Me.ISORGANIZATION

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("ISORGANIZATION", objectValue)

        objectValue = Me.KEYNAME

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("KEYNAME", objectValue)

        objectValue = Me.FIRSTNAME

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("FIRSTNAME", objectValue)

        objectValue = Me.MIDDLENAME

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("MIDDLENAME", objectValue)

        objectValue = Me.MAIDENNAME

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("MAIDENNAME", objectValue)

        objectValue = Me.NICKNAME

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("NICKNAME", objectValue)

        objectValue = Me.TITLECODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("TITLECODEID", objectValue)

        objectValue = Me.SUFFIXCODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("SUFFIXCODEID", objectValue)

        ' What reaches the item is the string from ToStorageString, not the property itself, so
        ' any null test in SetValueIfNotNull applies to that string. Some dates below are
        ' converted this way and some are stored raw. Keep each date on the form it uses now;
        ' moving one between the two changes what the service receives.
        objectValue = Me.BIRTHDATE.ToStorageString

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("BIRTHDATE", objectValue)

        objectValue = Me.GENDERCODE

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("GENDERCODE", objectValue)

        objectValue = Me.WEBADDRESS

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("WEBADDRESS", objectValue)

        objectValue = Me.INDUSTRYCODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("INDUSTRYCODEID", objectValue)

        objectValue = Me.PARENTCORPID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PARENTCORPID", objectValue)

        objectValue = Me.NUMEMPLOYEES

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("NUMEMPLOYEES", objectValue)

        objectValue = Me.NUMSUBSIDIARIES

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("NUMSUBSIDIARIES", objectValue)

        objectValue = Me.ADDRESS_ADDRESSTYPECODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("ADDRESS_ADDRESSTYPECODEID", objectValue)

        objectValue = Me.ADDRESS_COUNTRYID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("ADDRESS_COUNTRYID", objectValue)

        objectValue = Me.ADDRESS_ADDRESSBLOCK

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("ADDRESS_ADDRESSBLOCK", objectValue)

        objectValue = Me.ADDRESS_CITY

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("ADDRESS_CITY", objectValue)

        objectValue = Me.ADDRESS_STATEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("ADDRESS_STATEID", objectValue)

        objectValue = Me.ADDRESS_POSTCODE

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("ADDRESS_POSTCODE", objectValue)

        objectValue = Me.ADDRESS_DONOTMAIL

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("ADDRESS_DONOTMAIL", objectValue)

        objectValue = Me.ADDRESS_COUNTYCODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("ADDRESS_COUNTYCODEID", objectValue)

        objectValue = Me.ADDRESS_OMITFROMVALIDATION

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("ADDRESS_OMITFROMVALIDATION", objectValue)

        objectValue = Me.ADDRESS_CONGRESSIONALDISTRICTCODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("ADDRESS_CONGRESSIONALDISTRICTCODEID", objectValue)

        objectValue = Me.ADDRESS_STATEHOUSEDISTRICTCODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("ADDRESS_STATEHOUSEDISTRICTCODEID", objectValue)

        objectValue = Me.ADDRESS_STATESENATEDISTRICTCODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("ADDRESS_STATESENATEDISTRICTCODEID", objectValue)

        objectValue = Me.ADDRESS_LOCALPRECINCTCODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("ADDRESS_LOCALPRECINCTCODEID", objectValue)

        objectValue = Me.ADDRESS_INFOSOURCECODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("ADDRESS_INFOSOURCECODEID", objectValue)

        objectValue = Me.ADDRESS_REGIONCODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("ADDRESS_REGIONCODEID", objectValue)

        ' This date is stored as the raw property, without ToStorageString, unlike the address
        ' start and end dates below.
        objectValue = Me.ADDRESS_LASTVALIDATIONATTEMPTDATE

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("ADDRESS_LASTVALIDATIONATTEMPTDATE", objectValue)

        objectValue = Me.ADDRESS_VALIDATIONMESSAGE

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("ADDRESS_VALIDATIONMESSAGE", objectValue)

        objectValue = Me.ADDRESS_CERTIFICATIONDATA

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("ADDRESS_CERTIFICATIONDATA", objectValue)

        objectValue = Me.PHONES

        Dim typedTargetVarL2_2 As List(Of DataFormItem)
        Dim typedLoopVarL2_2 As PHONES_DATAITEM
        Dim typedLoopVarL3_2 As DataFormItem
        ' Nothing and DBNull.Value both skip the conversion and reach SetValueIfNotNull unchanged,
        ' so DBNull.Value is never turned into an empty array. Any other value must implement
        ' IEnumerable, or the CType below throws InvalidCastException.
        If (Not (objectValue Is Nothing)) AndAlso (Not (objectValue Is DBNull.Value)) Then
            'We need to translate the values from their data type object array into a typed list
            typedTargetVarL2_2 = New List(Of DataFormItem)
            ' The loop variable is typed PHONES_DATAITEM, so each element is cast to that type as
            ' the loop takes it. An element of any other type throws InvalidCastException, and the
            ' method then returns no item at all, not even the fields already set above.
            For Each typedLoopVarL2_2 In CType(objectValue, IEnumerable)
                ' Each child item comes from the element's own BuildDataFormItemForSave, so the
                ' keys inside a phone entry are set there. Adding a field to a phone entry means
                ' changing that method, not this one.
                typedLoopVarL3_2 = typedLoopVarL2_2.BuildDataFormItemForSave
                typedTargetVarL2_2.Add(typedLoopVarL3_2)
            Next
            ' The key receives a DataFormItem array, not the working list and not the original
            ' collection. Element order is kept, with one child item per element: three phones
            ' give a three-element array. An empty collection gives a zero-length array, which is
            ' a value and not Nothing.
            objectValue = typedTargetVarL2_2.ToArray
        End If
        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PHONES", objectValue)

        objectValue = Me.EMAILADDRESS_EMAILADDRESSTYPECODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESSTYPECODEID", objectValue)

        objectValue = Me.EMAILADDRESS_EMAILADDRESS

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESS", objectValue)

        objectValue = Me.CUSTOMIDENTIFIER

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("CUSTOMIDENTIFIER", objectValue)

        objectValue = Me.SEQUENCE

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("SEQUENCE", objectValue)

        objectValue = Me.ADDRESS_CART

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("ADDRESS_CART", objectValue)

        objectValue = Me.ADDRESS_DPC

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("ADDRESS_DPC", objectValue)

        objectValue = Me.ADDRESS_LOT

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("ADDRESS_LOT", objectValue)

        ' ADDRESS_STARTDATE and ADDRESS_ENDDATE are both converted with ToStorageString. If either
        ' changes form, change the other with it so the pair stays alike. No check that the end
        ' date follows the start date is made here.
        objectValue = Me.ADDRESS_STARTDATE.ToStorageString

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("ADDRESS_STARTDATE", objectValue)

        objectValue = Me.ADDRESS_ENDDATE.ToStorageString

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("ADDRESS_ENDDATE", objectValue)

        objectValue = Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYADDRESSEE_NAMEFORMATTYPECODEID", objectValue)

        objectValue = Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID", objectValue)

        objectValue = Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYSALUTATION_NAMEFORMATTYPECODEID", objectValue)

        objectValue = Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYSALUTATION_NAMEFORMATFUNCTIONID", objectValue)

        objectValue = Me.ISDECEASED

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("ISDECEASED", objectValue)

        ' DECEASEDDATE is written whatever ISDECEASED holds. This method sets the two
        ' independently and does not check one against the other.
        objectValue = Me.DECEASEDDATE.ToStorageString

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("DECEASEDDATE", objectValue)

        objectValue = Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID", objectValue)

        objectValue = Me.EDUCATIONALHISTORY_ISPRIMARYRECORD

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_ISPRIMARYRECORD", objectValue)

        objectValue = Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE", objectValue)

        objectValue = Me.EDUCATIONALHISTORY_CLASSOF

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_CLASSOF", objectValue)

        objectValue = Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID", objectValue)

        ' The education start date is converted to storage form, like the graduated and left dates
        ' further down.
        objectValue = Me.EDUCATIONALHISTORY_STARTDATE.ToStorageString

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_STARTDATE", objectValue)

        ' SPOUSEID and the SPOUSE_ name fields are all written, with none of them taking
        ' precedence here. Which one wins on save is not decided by this method.
        objectValue = Me.SPOUSEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("SPOUSEID", objectValue)

        objectValue = Me.SPOUSE_RELATIONSHIPTYPECODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("SPOUSE_RELATIONSHIPTYPECODEID", objectValue)

        objectValue = Me.SPOUSE_RECIPROCALTYPECODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("SPOUSE_RECIPROCALTYPECODEID", objectValue)

        objectValue = Me.SPOUSE_KEYNAME

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("SPOUSE_KEYNAME", objectValue)

        objectValue = Me.SPOUSE_FIRSTNAME

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("SPOUSE_FIRSTNAME", objectValue)

        objectValue = Me.SPOUSE_MIDDLENAME

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("SPOUSE_MIDDLENAME", objectValue)

        objectValue = Me.SPOUSE_MAIDENNAME

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("SPOUSE_MAIDENNAME", objectValue)

        objectValue = Me.SPOUSE_NICKNAME

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("SPOUSE_NICKNAME", objectValue)

        objectValue = Me.SPOUSE_TITLECODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("SPOUSE_TITLECODEID", objectValue)

        objectValue = Me.SPOUSE_SUFFIXCODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("SPOUSE_SUFFIXCODEID", objectValue)

        objectValue = Me.SPOUSE_GENDERCODE

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("SPOUSE_GENDERCODE", objectValue)

        ' The spouse birth date is converted the same way as BIRTHDATE, so the two people's dates
        ' reach the item in one form.
        objectValue = Me.SPOUSE_BIRTHDATE.ToStorageString

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("SPOUSE_BIRTHDATE", objectValue)

        objectValue = Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID", objectValue)

        objectValue = Me.SPOUSE_EMAILADDRESS_EMAILADDRESS

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("SPOUSE_EMAILADDRESS_EMAILADDRESS", objectValue)

        ' The three copy flags are passed on as values; no address, phone or e-mail is copied by
        ' this method.
        objectValue = Me.SPOUSE_COPY_ADDRESS

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("SPOUSE_COPY_ADDRESS", objectValue)

        objectValue = Me.SPOUSE_COPY_PHONENUMBER

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("SPOUSE_COPY_PHONENUMBER", objectValue)

        objectValue = Me.SPOUSE_COPY_EMAILADDRESS

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("SPOUSE_COPY_EMAILADDRESS", objectValue)

        ' PRIMARYBUSINESSID is sent alongside the PRIMARYBUSINESS_ name, phone, e-mail and address
        ' fields. Nothing here clears one set when the other is filled.
        objectValue = Me.PRIMARYBUSINESSID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYBUSINESSID", objectValue)

        objectValue = Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_RELATIONSHIPTYPECODEID", objectValue)

        objectValue = Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_RECIPROCALTYPECODEID", objectValue)

        objectValue = Me.PRIMARYBUSINESS_KEYNAME

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_KEYNAME", objectValue)

        objectValue = Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_PHONE_PHONETYPECODEID", objectValue)

        objectValue = Me.PRIMARYBUSINESS_PHONE_NUMBER

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_PHONE_NUMBER", objectValue)

        objectValue = Me.PRIMARYBUSINESS_PHONE_COUNTRYID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_PHONE_COUNTRYID", objectValue)

        objectValue = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID", objectValue)

        objectValue = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS", objectValue)

        objectValue = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID", objectValue)

        objectValue = Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_COUNTRYID", objectValue)

        objectValue = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK", objectValue)

        objectValue = Me.PRIMARYBUSINESS_ADDRESS_CITY

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_CITY", objectValue)

        objectValue = Me.PRIMARYBUSINESS_ADDRESS_STATEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_STATEID", objectValue)

        objectValue = Me.PRIMARYBUSINESS_ADDRESS_POSTCODE

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_POSTCODE", objectValue)

        objectValue = Me.PRIMARYBUSINESS_ADDRESS_CART

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_CART", objectValue)

        objectValue = Me.PRIMARYBUSINESS_ADDRESS_DPC

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_DPC", objectValue)

        objectValue = Me.PRIMARYBUSINESS_ADDRESS_LOT

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_LOT", objectValue)

        objectValue = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_DONOTMAIL", objectValue)

        objectValue = Me.PRIMARYBUSINESS_INDUSTRYCODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_INDUSTRYCODEID", objectValue)

        objectValue = Me.PRIMARYBUSINESS_NUMEMPLOYEES

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_NUMEMPLOYEES", objectValue)

        objectValue = Me.PRIMARYBUSINESS_NUMSUBSIDIARIES

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_NUMSUBSIDIARIES", objectValue)

        objectValue = Me.PRIMARYBUSINESS_WEBADDRESS

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_WEBADDRESS", objectValue)

        objectValue = Me.PRIMARYBUSINESS_PARENTCORPID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_PARENTCORPID", objectValue)

        ' CONSTITUENCY goes through the same conversion as PHONES, with CONSTITUENCY_DATAITEM as
        ' the cast type. If this declared type and what the property holds disagree, that shows up
        ' at run time, not at compile time.
        objectValue = Me.CONSTITUENCY

        Dim typedTargetVarL2_3 As List(Of DataFormItem)
        Dim typedLoopVarL2_3 As CONSTITUENCY_DATAITEM
        Dim typedLoopVarL3_3 As DataFormItem
        If (Not (objectValue Is Nothing)) AndAlso (Not (objectValue Is DBNull.Value)) Then
            'We need to translate the values from their data type object array into a typed list
            typedTargetVarL2_3 = New List(Of DataFormItem)
            For Each typedLoopVarL2_3 In CType(objectValue, IEnumerable)
                typedLoopVarL3_3 = typedLoopVarL2_3.BuildDataFormItemForSave
                typedTargetVarL2_3.Add(typedLoopVarL3_3)
            Next
            objectValue = typedTargetVarL2_3.ToArray
        End If
        'Set object value in collection
        dataFormItem.SetValueIfNotNull("CONSTITUENCY", objectValue)

        ' Same steps for INTEREST. Each element must convert to INTEREST_DATAITEM, or the whole
        ' build throws.
        objectValue = Me.INTEREST

        Dim typedTargetVarL2_4 As List(Of DataFormItem)
        Dim typedLoopVarL2_4 As INTEREST_DATAITEM
        Dim typedLoopVarL3_4 As DataFormItem
        If (Not (objectValue Is Nothing)) AndAlso (Not (objectValue Is DBNull.Value)) Then
            'We need to translate the values from their data type object array into a typed list
            typedTargetVarL2_4 = New List(Of DataFormItem)
            For Each typedLoopVarL2_4 In CType(objectValue, IEnumerable)
                typedLoopVarL3_4 = typedLoopVarL2_4.BuildDataFormItemForSave
                typedTargetVarL2_4.Add(typedLoopVarL3_4)
            Next
            objectValue = typedTargetVarL2_4.ToArray
        End If
        'Set object value in collection
        dataFormItem.SetValueIfNotNull("INTEREST", objectValue)

        objectValue = Me.CONSTIT_SECURITY_ATTRIBUTEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("CONSTIT_SECURITY_ATTRIBUTEID", objectValue)

        objectValue = Me.GROUPTYPEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("GROUPTYPEID", objectValue)

        ' GROUPSTARTDATE is stored raw, without ToStorageString.
        objectValue = Me.GROUPSTARTDATE

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("GROUPSTARTDATE", objectValue)

        objectValue = Me.GROUPDESCRIPTION

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("GROUPDESCRIPTION", objectValue)

        ' Same conversion for GROUPMEMBERS. An empty member collection is sent as a zero-length
        ' array, while Nothing or DBNull.Value passes through untouched, so the two cases reach
        ' the item differently.
        objectValue = Me.GROUPMEMBERS

        Dim typedTargetVarL2_5 As List(Of DataFormItem)
        Dim typedLoopVarL2_5 As GROUPMEMBERS_DATAITEM
        Dim typedLoopVarL3_5 As DataFormItem
        If (Not (objectValue Is Nothing)) AndAlso (Not (objectValue Is DBNull.Value)) Then
            'We need to translate the values from their data type object array into a typed list
            typedTargetVarL2_5 = New List(Of DataFormItem)
            For Each typedLoopVarL2_5 In CType(objectValue, IEnumerable)
                typedLoopVarL3_5 = typedLoopVarL2_5.BuildDataFormItemForSave
                typedTargetVarL2_5.Add(typedLoopVarL3_5)
            Next
            objectValue = typedTargetVarL2_5.ToArray
        End If
        'Set object value in collection
        dataFormItem.SetValueIfNotNull("GROUPMEMBERS", objectValue)

        objectValue = Me.ADDRESS_DONOTMAILREASONCODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("ADDRESS_DONOTMAILREASONCODEID", objectValue)

        objectValue = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID", objectValue)

        objectValue = Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID", objectValue)

        objectValue = Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID", objectValue)

        objectValue = Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID", objectValue)

        objectValue = Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID", objectValue)

        objectValue = Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_PREFERREDCLASSYEAR", objectValue)

        objectValue = Me.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID", objectValue)

        ' The education source date is converted to storage form, unlike the raw e-mail start
        ' dates further down.
        objectValue = Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.ToStorageString

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE", objectValue)

        objectValue = Me.EDUCATIONALHISTORY_COMMENT

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_COMMENT", objectValue)

        ' Each element must convert to AFFILIATEDADDITIONALINFORMATION_DATAITEM. The unaffiliated
        ' collection below casts to its own type, so entries are checked against the collection
        ' they sit in.
        objectValue = Me.AFFILIATEDADDITIONALINFORMATION

        Dim typedTargetVarL2_6 As List(Of DataFormItem)
        Dim typedLoopVarL2_6 As AFFILIATEDADDITIONALINFORMATION_DATAITEM
        Dim typedLoopVarL3_6 As DataFormItem
        If (Not (objectValue Is Nothing)) AndAlso (Not (objectValue Is DBNull.Value)) Then
            'We need to translate the values from their data type object array into a typed list
            typedTargetVarL2_6 = New List(Of DataFormItem)
            For Each typedLoopVarL2_6 In CType(objectValue, IEnumerable)
                typedLoopVarL3_6 = typedLoopVarL2_6.BuildDataFormItemForSave
                typedTargetVarL2_6.Add(typedLoopVarL3_6)
            Next
            objectValue = typedTargetVarL2_6.ToArray
        End If
        'Set object value in collection
        dataFormItem.SetValueIfNotNull("AFFILIATEDADDITIONALINFORMATION", objectValue)

        ' Same conversion, with UNAFFILIATEDADDITIONALINFORMATION_DATAITEM as the cast type.
        objectValue = Me.UNAFFILIATEDADDITIONALINFORMATION

        Dim typedTargetVarL2_7 As List(Of DataFormItem)
        Dim typedLoopVarL2_7 As UNAFFILIATEDADDITIONALINFORMATION_DATAITEM
        Dim typedLoopVarL3_7 As DataFormItem
        If (Not (objectValue Is Nothing)) AndAlso (Not (objectValue Is DBNull.Value)) Then
            'We need to translate the values from their data type object array into a typed list
            typedTargetVarL2_7 = New List(Of DataFormItem)
            For Each typedLoopVarL2_7 In CType(objectValue, IEnumerable)
                typedLoopVarL3_7 = typedLoopVarL2_7.BuildDataFormItemForSave
                typedTargetVarL2_7.Add(typedLoopVarL3_7)
            Next
            objectValue = typedTargetVarL2_7.ToArray
        End If
        'Set object value in collection
        dataFormItem.SetValueIfNotNull("UNAFFILIATEDADDITIONALINFORMATION", objectValue)

        ' Same conversion for EDUCATIONALINVOLVEMENT. These entries are sent as a separate array,
        ' apart from the single EDUCATIONALHISTORY_ fields written as plain keys.
        objectValue = Me.EDUCATIONALINVOLVEMENT

        Dim typedTargetVarL2_8 As List(Of DataFormItem)
        Dim typedLoopVarL2_8 As EDUCATIONALINVOLVEMENT_DATAITEM
        Dim typedLoopVarL3_8 As DataFormItem
        If (Not (objectValue Is Nothing)) AndAlso (Not (objectValue Is DBNull.Value)) Then
            'We need to translate the values from their data type object array into a typed list
            typedTargetVarL2_8 = New List(Of DataFormItem)
            For Each typedLoopVarL2_8 In CType(objectValue, IEnumerable)
                typedLoopVarL3_8 = typedLoopVarL2_8.BuildDataFormItemForSave
                typedTargetVarL2_8.Add(typedLoopVarL3_8)
            Next
            objectValue = typedTargetVarL2_8.ToArray
        End If
        'Set object value in collection
        dataFormItem.SetValueIfNotNull("EDUCATIONALINVOLVEMENT", objectValue)

        ' EDUCATIONALHISTORY_DATEGRADUATED and EDUCATIONALHISTORY_DATELEFT are both converted. No
        ' order between them, or against the start date, is checked here.
        objectValue = Me.EDUCATIONALHISTORY_DATEGRADUATED.ToStorageString

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_DATEGRADUATED", objectValue)

        objectValue = Me.EDUCATIONALHISTORY_DATELEFT.ToStorageString

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_DATELEFT", objectValue)

        objectValue = Me.EDUCATIONALHISTORY_LEVELCODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_LEVELCODEID", objectValue)

        objectValue = Me.EDUCATIONALHISTORY_REASONCODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_REASONCODEID", objectValue)

        ' Same conversion for ALTERNATELOOKUPIDS. Duplicate entries are not removed here; every
        ' element becomes its own child item.
        objectValue = Me.ALTERNATELOOKUPIDS

        Dim typedTargetVarL2_9 As List(Of DataFormItem)
        Dim typedLoopVarL2_9 As ALTERNATELOOKUPIDS_DATAITEM
        Dim typedLoopVarL3_9 As DataFormItem
        If (Not (objectValue Is Nothing)) AndAlso (Not (objectValue Is DBNull.Value)) Then
            'We need to translate the values from their data type object array into a typed list
            typedTargetVarL2_9 = New List(Of DataFormItem)
            For Each typedLoopVarL2_9 In CType(objectValue, IEnumerable)
                typedLoopVarL3_9 = typedLoopVarL2_9.BuildDataFormItemForSave
                typedTargetVarL2_9.Add(typedLoopVarL3_9)
            Next
            objectValue = typedTargetVarL2_9.ToArray
        End If
        'Set object value in collection
        dataFormItem.SetValueIfNotNull("ALTERNATELOOKUPIDS", objectValue)

        ' PRIMARYBUSINESS_ISPRIMARYORGANIZATION and ISPRIMARYORGANIZATION below are separate keys,
        ' each written from its own property.
        objectValue = Me.PRIMARYBUSINESS_ISPRIMARYORGANIZATION

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_ISPRIMARYORGANIZATION", objectValue)

        objectValue = Me.ISPRIMARYORGANIZATION

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("ISPRIMARYORGANIZATION", objectValue)

        objectValue = Me.CONSTITUENT_SITEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("CONSTITUENT_SITEID", objectValue)

        ' Same conversion for TAXDECLARATIONS, with element order kept as the property yields it.
        objectValue = Me.TAXDECLARATIONS

        Dim typedTargetVarL2_10 As List(Of DataFormItem)
        Dim typedLoopVarL2_10 As TAXDECLARATIONS_DATAITEM
        Dim typedLoopVarL3_10 As DataFormItem
        If (Not (objectValue Is Nothing)) AndAlso (Not (objectValue Is DBNull.Value)) Then
            'We need to translate the values from their data type object array into a typed list
            typedTargetVarL2_10 = New List(Of DataFormItem)
            For Each typedLoopVarL2_10 In CType(objectValue, IEnumerable)
                typedLoopVarL3_10 = typedLoopVarL2_10.BuildDataFormItemForSave
                typedTargetVarL2_10.Add(typedLoopVarL3_10)
            Next
            objectValue = typedTargetVarL2_10.ToArray
        End If
        'Set object value in collection
        dataFormItem.SetValueIfNotNull("TAXDECLARATIONS", objectValue)

        ' ADDRESS_HISTORICALSTARTDATE is stored raw, while ADDRESS_STARTDATE above goes through
        ' ToStorageString. The address therefore carries one start date in each form.
        objectValue = Me.ADDRESS_HISTORICALSTARTDATE

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("ADDRESS_HISTORICALSTARTDATE", objectValue)

        objectValue = Me.PRIMARYMEMBER_COPYCONTACTINFO

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYMEMBER_COPYCONTACTINFO", objectValue)

        objectValue = Me.PRIMARYBUSINESS_JOBTITLE

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_JOBTITLE", objectValue)

        objectValue = Me.PRIMARYBUSINESS_JOBCATEGORYCODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_JOBCATEGORYCODEID", objectValue)

        objectValue = Me.PRIMARYBUSINESS_CAREERLEVELCODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_CAREERLEVELCODEID", objectValue)

        objectValue = Me.PRIMARYBUSINESS_ADDRESS_INFOSOURCECODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_INFOSOURCECODEID", objectValue)

        objectValue = Me.TITLE2CODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("TITLE2CODEID", objectValue)

        objectValue = Me.SUFFIX2CODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("SUFFIX2CODEID", objectValue)

        objectValue = Me.SPOUSE_TITLE2CODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("SPOUSE_TITLE2CODEID", objectValue)

        objectValue = Me.SPOUSE_SUFFIX2CODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("SPOUSE_SUFFIX2CODEID", objectValue)

        ' Same conversion for SOLICITCODES. Each element must convert to SOLICITCODES_DATAITEM.
        objectValue = Me.SOLICITCODES

        Dim typedTargetVarL2_11 As List(Of DataFormItem)
        Dim typedLoopVarL2_11 As SOLICITCODES_DATAITEM
        Dim typedLoopVarL3_11 As DataFormItem
        If (Not (objectValue Is Nothing)) AndAlso (Not (objectValue Is DBNull.Value)) Then
            'We need to translate the values from their data type object array into a typed list
            typedTargetVarL2_11 = New List(Of DataFormItem)
            For Each typedLoopVarL2_11 In CType(objectValue, IEnumerable)
                typedLoopVarL3_11 = typedLoopVarL2_11.BuildDataFormItemForSave
                typedTargetVarL2_11.Add(typedLoopVarL3_11)
            Next
            objectValue = typedTargetVarL2_11.ToArray
        End If
        'Set object value in collection
        dataFormItem.SetValueIfNotNull("SOLICITCODES", objectValue)

        objectValue = Me.PRIMARYBUSINESS_JOBDIVISION

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_JOBDIVISION", objectValue)

        objectValue = Me.PRIMARYBUSINESS_JOBDEPARTMENT

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_JOBDEPARTMENT", objectValue)

        objectValue = Me.PRIMARYBUSINESS_JOBSCHEDULECODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_JOBSCHEDULECODEID", objectValue)

        ' The four SIMPLELIST values are written as plain fields. No element conversion runs for
        ' them, unlike the child collections.
        objectValue = Me.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST", objectValue)

        objectValue = Me.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST", objectValue)

        objectValue = Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST", objectValue)

        objectValue = Me.PRIMARYBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST", objectValue)

        objectValue = Me.ETHNICITYCODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("ETHNICITYCODEID", objectValue)

        objectValue = Me.RELIGIONCODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("RELIGIONCODEID", objectValue)

        objectValue = Me.TARGETCODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("TARGETCODEID", objectValue)

        objectValue = Me.INCOMECODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("INCOMECODEID", objectValue)

        objectValue = Me.BIRTHPLACE

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("BIRTHPLACE", objectValue)

        ' Soft-credit flags and match factors are stored as given. No range or consistency check
        ' between a flag and its factor is made here.
        objectValue = Me.PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS", objectValue)

        objectValue = Me.PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR", objectValue)

        objectValue = Me.PRIMARYBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", objectValue)

        objectValue = Me.PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR", objectValue)

        objectValue = Me.PRIMARYBUSINESS_PRIMARYRECOGNITIONTYPECODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_PRIMARYRECOGNITIONTYPECODEID", objectValue)

        objectValue = Me.PRIMARYBUSINESS_RECIPROCALRECOGNITIONTYPECODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_RECIPROCALRECOGNITIONTYPECODEID", objectValue)

        ' The three e-mail start dates are stored raw, unlike BIRTHDATE and the education dates.
        objectValue = Me.EMAILADDRESS_STARTDATE

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("EMAILADDRESS_STARTDATE", objectValue)

        objectValue = Me.SPOUSE_EMAILADDRESS_STARTDATE

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("SPOUSE_EMAILADDRESS_STARTDATE", objectValue)

        objectValue = Me.PRIMARYBUSINESS_EMAILADDRESS_STARTDATE

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_EMAILADDRESS_STARTDATE", objectValue)

        objectValue = Me.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS", objectValue)

        objectValue = Me.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR", objectValue)

        objectValue = Me.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", objectValue)

        objectValue = Me.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR", objectValue)

        ' The spouse recognition type codes are the last keys written. A new field block placed
        ' after them must still come before the return.
        objectValue = Me.SPOUSE_PRIMARYRECOGNITIONTYPECODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("SPOUSE_PRIMARYRECOGNITIONTYPECODEID", objectValue)

        objectValue = Me.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID

        'Set object value in collection
        dataFormItem.SetValueIfNotNull("SPOUSE_RECIPROCALRECOGNITIONTYPECODEID", objectValue)

        ' Only the top-level item is returned. The child arrays are stored inside it and are not
        ' returned separately.
        Return dataFormItem
    End Function
End Class
End Namespace
