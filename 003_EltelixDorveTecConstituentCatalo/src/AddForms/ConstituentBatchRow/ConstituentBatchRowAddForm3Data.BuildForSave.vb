Namespace AddForms.ConstituentBatchRow

    Partial Public NotInheritable Class ConstituentBatchRowAddForm3Data
        Inherits Eltelix.DorveTec.WebAPI.AddFormData

        ''' <summary>
        ''' Copies each property of this row into a new DataFormItem, keyed by a name spelled like
        ''' the property. Collection properties become arrays of sub-items, each built by the
        ''' element's own BuildDataFormItemForSave. A fresh item is created on every call, so two
        ''' calls never share one.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' The item is a local that only the Return at the end hands out, and no Try block
            ' wraps the steps below. An exception from any step, such as an InvalidCastException
            ' in one of the collection loops, ends the method with nothing returned. Every value
            ' already written to this item, and every sub-item already built, is then discarded
            ' with it.
            Dim newXTDataFormItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
            ' This one variable is reused for every field and overwritten just before each
            ' SetValueIfNotNull call. A new field must assign it first, or the previous field's
            ' value is stored under the new key.
            Dim value As Object = Nothing

            ' Organisation and individual fields are both written unconditionally. ISORGANIZATION
            ' does not decide which fields are included here.
            value = Me.ISORGANIZATION
            ' Each key is a string literal written separately from the property name. Renaming a
            ' property leaves its key unchanged, and the compiler does not catch a mistyped key.
            newXTDataFormItem.SetValueIfNotNull("ISORGANIZATION", value)
            ' Like the other scalar fields, KEYNAME is assigned to an Object variable. A
            ' value-type property is boxed on assignment, and a Nullable(Of T) property with no
            ' value becomes Nothing rather than a boxed empty structure.
            value = Me.KEYNAME
            newXTDataFormItem.SetValueIfNotNull("KEYNAME", value)
            ' The name fields are passed exactly as the properties hold them. This method does not
            ' trim them, change their case or test their length, so any whitespace or casing the
            ' caller left is what SetValueIfNotNull receives.
            value = Me.FIRSTNAME
            newXTDataFormItem.SetValueIfNotNull("FIRSTNAME", value)
            value = Me.MIDDLENAME
            newXTDataFormItem.SetValueIfNotNull("MIDDLENAME", value)
            value = Me.MAIDENNAME
            newXTDataFormItem.SetValueIfNotNull("MAIDENNAME", value)
            value = Me.NICKNAME
            newXTDataFormItem.SetValueIfNotNull("NICKNAME", value)
            ' TITLECODEID and SUFFIXCODEID are copied as raw id values. Nothing here looks them up
            ' or checks them against a code table, so an unknown id passes through untouched.
            value = Me.TITLECODEID
            newXTDataFormItem.SetValueIfNotNull("TITLECODEID", value)
            value = Me.SUFFIXCODEID
            newXTDataFormItem.SetValueIfNotNull("SUFFIXCODEID", value)
            ' The date goes through ToStorageString first, so the item holds the storage string
            ' rather than the date value. The other date fields that call ToStorageString follow
            ' the same rule.
            value = Me.BIRTHDATE.ToStorageString()
            ' There is no guard before the ToStorageString call. The result for an unset date is
            ' decided inside ToStorageString, not by any test in this method.
            newXTDataFormItem.SetValueIfNotNull("BIRTHDATE", value)
            ' GENDERCODE is boxed into value in whatever type the property has, with no mapping or
            ' translation step in between.
            value = Me.GENDERCODE
            newXTDataFormItem.SetValueIfNotNull("GENDERCODE", value)
            value = Me.WEBADDRESS
            newXTDataFormItem.SetValueIfNotNull("WEBADDRESS", value)
            value = Me.INDUSTRYCODEID
            newXTDataFormItem.SetValueIfNotNull("INDUSTRYCODEID", value)
            ' PARENTCORPID is copied as an id without any check that it refers to an existing
            ' record. NUMEMPLOYEES and NUMSUBSIDIARIES below are likewise passed with no range
            ' check.
            value = Me.PARENTCORPID
            newXTDataFormItem.SetValueIfNotNull("PARENTCORPID", value)
            value = Me.NUMEMPLOYEES
            newXTDataFormItem.SetValueIfNotNull("NUMEMPLOYEES", value)
            value = Me.NUMSUBSIDIARIES
            newXTDataFormItem.SetValueIfNotNull("NUMSUBSIDIARIES", value)
            ' The ADDRESS_ fields are not in one run. Besides this block, ADDRESS_CART,
            ' ADDRESS_DPC, ADDRESS_LOT, the start and end dates, ADDRESS_DONOTMAILREASONCODEID and
            ' ADDRESS_HISTORICALSTARTDATE appear further down. Search the whole method when adding
            ' or changing an address field.
            value = Me.ADDRESS_ADDRESSTYPECODEID
            newXTDataFormItem.SetValueIfNotNull("ADDRESS_ADDRESSTYPECODEID", value)
            value = Me.ADDRESS_COUNTRYID
            newXTDataFormItem.SetValueIfNotNull("ADDRESS_COUNTRYID", value)
            value = Me.ADDRESS_ADDRESSBLOCK
            newXTDataFormItem.SetValueIfNotNull("ADDRESS_ADDRESSBLOCK", value)
            value = Me.ADDRESS_CITY
            newXTDataFormItem.SetValueIfNotNull("ADDRESS_CITY", value)
            value = Me.ADDRESS_STATEID
            newXTDataFormItem.SetValueIfNotNull("ADDRESS_STATEID", value)
            value = Me.ADDRESS_POSTCODE
            newXTDataFormItem.SetValueIfNotNull("ADDRESS_POSTCODE", value)
            ' ADDRESS_DONOTMAIL and ADDRESS_DONOTMAILREASONCODEID, much further down, are written
            ' independently. Nothing here clears the reason when the flag is off or requires one
            ' when the flag is on.
            value = Me.ADDRESS_DONOTMAIL
            newXTDataFormItem.SetValueIfNotNull("ADDRESS_DONOTMAIL", value)
            value = Me.ADDRESS_COUNTYCODEID
            newXTDataFormItem.SetValueIfNotNull("ADDRESS_COUNTYCODEID", value)
            ' ADDRESS_OMITFROMVALIDATION does not decide whether the validation message, last
            ' attempt date or certification data are written. All of them are passed to
            ' SetValueIfNotNull on every call regardless of this flag.
            value = Me.ADDRESS_OMITFROMVALIDATION
            newXTDataFormItem.SetValueIfNotNull("ADDRESS_OMITFROMVALIDATION", value)
            ' The congressional, state house, state senate and local precinct code ids are
            ' independent scalar copies. None of them is derived from ADDRESS_STATEID,
            ' ADDRESS_POSTCODE or ADDRESS_COUNTYCODEID in this method.
            value = Me.ADDRESS_CONGRESSIONALDISTRICTCODEID
            newXTDataFormItem.SetValueIfNotNull("ADDRESS_CONGRESSIONALDISTRICTCODEID", value)
            value = Me.ADDRESS_STATEHOUSEDISTRICTCODEID
            newXTDataFormItem.SetValueIfNotNull("ADDRESS_STATEHOUSEDISTRICTCODEID", value)
            value = Me.ADDRESS_STATESENATEDISTRICTCODEID
            newXTDataFormItem.SetValueIfNotNull("ADDRESS_STATESENATEDISTRICTCODEID", value)
            value = Me.ADDRESS_LOCALPRECINCTCODEID
            newXTDataFormItem.SetValueIfNotNull("ADDRESS_LOCALPRECINCTCODEID", value)
            value = Me.ADDRESS_INFOSOURCECODEID
            newXTDataFormItem.SetValueIfNotNull("ADDRESS_INFOSOURCECODEID", value)
            value = Me.ADDRESS_REGIONCODEID
            newXTDataFormItem.SetValueIfNotNull("ADDRESS_REGIONCODEID", value)
            value = Me.ADDRESS_VALIDATIONMESSAGE
            newXTDataFormItem.SetValueIfNotNull("ADDRESS_VALIDATIONMESSAGE", value)
            ' This value is stored without ToStorageString, unlike ADDRESS_STARTDATE and
            ' ADDRESS_ENDDATE below.
            value = Me.ADDRESS_LASTVALIDATIONATTEMPTDATE
            newXTDataFormItem.SetValueIfNotNull("ADDRESS_LASTVALIDATIONATTEMPTDATE", value)
            ' ADDRESS_CERTIFICATIONDATA is assigned like any scalar. Whatever object the property
            ' holds is passed as it stands, not expanded into sub-items the way the collection
            ' fields are.
            value = Me.ADDRESS_CERTIFICATIONDATA
            newXTDataFormItem.SetValueIfNotNull("ADDRESS_CERTIFICATIONDATA", value)
            ' PHONES is read into value and may be replaced by the converted array before the call
            ' below. The PHONES key therefore receives the array, or an untouched Nothing or
            ' DBNull.Value, and never the original collection object.
            value = Me.PHONES
            ' Nothing and DBNull.Value skip the conversion and reach SetValueIfNotNull unchanged.
            ' Any other value must be IEnumerable, or the CType below throws InvalidCastException.
            If ((Not (value) Is Nothing) AndAlso (Not (value) Is System.DBNull.Value)) Then
                ' The list lives only inside this block. ToArray copies its contents into a new
                ' array, so the array stored under PHONES is not tied to this list, and the list
                ' itself is dropped when the block ends.
                Dim newItemList As New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                ' singleItem and thisGroupingDataItem are overwritten on every pass of the loop.
                ' Nothing reads them after the loop, so the values they are left holding have no
                ' effect.
                Dim singleItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim thisGroupingDataItem As ConstituentBatchRowAddForm3Data.PHONES_DATAITEM
                ' Each element is converted to PHONES_DATAITEM as it is read, so an element of any
                ' other type throws InvalidCastException mid-loop. Sub-items keep the enumeration
                ' order of the source, one sub-item per element.
                For Each thisGroupingDataItem In CType(value, System.Collections.IEnumerable)
                    ' This method neither reads nor changes the sub-item, so which keys a phone
                    ' contributes is decided entirely by that element type's own builder. If the
                    ' element type is a class and an element is Nothing, this call throws a
                    ' NullReferenceException.
                    singleItem = thisGroupingDataItem.BuildDataFormItemForSave()
                    ' Add appends in loop order. For example, a source yielding phones A then B
                    ' produces sub-items for A at index 0 and B at index 1.
                    newItemList.Add(singleItem)
                Next
                ' An empty collection becomes a zero-length array, not Nothing, so it still
                ' reaches SetValueIfNotNull as a non-null value. For example, three phones give an
                ' array of three items, and no phones give an array of zero.
                value = newItemList.ToArray()
            End If
            ' When this call is reached, value holds Nothing, DBNull.Value or a DataFormItem array
            ' of phone sub-items. All three cases are handed to SetValueIfNotNull under the same
            ' PHONES key.
            newXTDataFormItem.SetValueIfNotNull("PHONES", value)
            ' The email type code id and the address are separate keys, with no check that one
            ' accompanies the other. The matching EMAILADDRESS_STARTDATE is written much later in
            ' the method.
            value = Me.EMAILADDRESS_EMAILADDRESSTYPECODEID
            newXTDataFormItem.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESSTYPECODEID", value)
            value = Me.EMAILADDRESS_EMAILADDRESS
            newXTDataFormItem.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESS", value)
            ' CUSTOMIDENTIFIER and SEQUENCE are passed through unchanged. This method neither
            ' generates nor increments SEQUENCE, so whatever the caller set on the property is
            ' what is passed.
            value = Me.CUSTOMIDENTIFIER
            newXTDataFormItem.SetValueIfNotNull("CUSTOMIDENTIFIER", value)
            value = Me.SEQUENCE
            newXTDataFormItem.SetValueIfNotNull("SEQUENCE", value)
            ' ADDRESS_CART, ADDRESS_DPC and ADDRESS_LOT sit apart from the main ADDRESS_ run, but
            ' they are handled the same way, as plain scalar copies.
            value = Me.ADDRESS_CART
            newXTDataFormItem.SetValueIfNotNull("ADDRESS_CART", value)
            value = Me.ADDRESS_DPC
            newXTDataFormItem.SetValueIfNotNull("ADDRESS_DPC", value)
            value = Me.ADDRESS_LOT
            newXTDataFormItem.SetValueIfNotNull("ADDRESS_LOT", value)
            ' The address start and end dates are converted with ToStorageString, while
            ' ADDRESS_LASTVALIDATIONATTEMPTDATE above is not.
            value = Me.ADDRESS_STARTDATE.ToStorageString()
            newXTDataFormItem.SetValueIfNotNull("ADDRESS_STARTDATE", value)
            value = Me.ADDRESS_ENDDATE.ToStorageString()
            newXTDataFormItem.SetValueIfNotNull("ADDRESS_ENDDATE", value)
            ' The four name-format ids form two pairs, one for the primary addressee and one for
            ' the primary salutation, each with a type code id and a function id. All four are
            ' passed, with no rule here that one member of a pair excludes the other.
            value = Me.PRIMARYADDRESSEE_NAMEFORMATTYPECODEID
            newXTDataFormItem.SetValueIfNotNull("PRIMARYADDRESSEE_NAMEFORMATTYPECODEID", value)
            value = Me.PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID
            newXTDataFormItem.SetValueIfNotNull("PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID", value)
            value = Me.PRIMARYSALUTATION_NAMEFORMATTYPECODEID
            newXTDataFormItem.SetValueIfNotNull("PRIMARYSALUTATION_NAMEFORMATTYPECODEID", value)
            value = Me.PRIMARYSALUTATION_NAMEFORMATFUNCTIONID
            newXTDataFormItem.SetValueIfNotNull("PRIMARYSALUTATION_NAMEFORMATFUNCTIONID", value)
            value = Me.ISDECEASED
            newXTDataFormItem.SetValueIfNotNull("ISDECEASED", value)
            ' The deceased date is converted with ToStorageString regardless of the value of
            ' ISDECEASED just above; no condition links the two here.
            value = Me.DECEASEDDATE.ToStorageString()
            newXTDataFormItem.SetValueIfNotNull("DECEASEDDATE", value)
            ' The EDUCATIONALHISTORY_ keys are split across three runs: this one, a second after
            ' GROUPMEMBERS, and a third with the graduation, leaving, level and reason fields
            ' after EDUCATIONALINVOLVEMENT. Check all three when changing education fields.
            value = Me.EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID
            newXTDataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID", value)
            value = Me.EDUCATIONALHISTORY_ISPRIMARYRECORD
            newXTDataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_ISPRIMARYRECORD", value)
            value = Me.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE
            newXTDataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE", value)
            ' EDUCATIONALHISTORY_CLASSOF and the later EDUCATIONALHISTORY_PREFERREDCLASSYEAR are
            ' independent keys. Neither is derived from the other or from any education date.
            value = Me.EDUCATIONALHISTORY_CLASSOF
            newXTDataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_CLASSOF", value)
            value = Me.EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID
            newXTDataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID", value)
            value = Me.EDUCATIONALHISTORY_STARTDATE.ToStorageString()
            newXTDataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_STARTDATE", value)
            ' The spouse fields are written whether or not SPOUSEID is set. This method applies no
            ' condition between an existing spouse and the new-spouse name fields.
            value = Me.SPOUSEID
            newXTDataFormItem.SetValueIfNotNull("SPOUSEID", value)
            ' The relationship and reciprocal type code ids form a pair, both for the spouse here
            ' and for the primary business below. Each side is read from its own property, so
            ' setting only one side leaves the other as whatever its property holds.
            value = Me.SPOUSE_RELATIONSHIPTYPECODEID
            newXTDataFormItem.SetValueIfNotNull("SPOUSE_RELATIONSHIPTYPECODEID", value)
            value = Me.SPOUSE_RECIPROCALTYPECODEID
            newXTDataFormItem.SetValueIfNotNull("SPOUSE_RECIPROCALTYPECODEID", value)
            value = Me.SPOUSE_KEYNAME
            newXTDataFormItem.SetValueIfNotNull("SPOUSE_KEYNAME", value)
            value = Me.SPOUSE_FIRSTNAME
            newXTDataFormItem.SetValueIfNotNull("SPOUSE_FIRSTNAME", value)
            value = Me.SPOUSE_MIDDLENAME
            newXTDataFormItem.SetValueIfNotNull("SPOUSE_MIDDLENAME", value)
            value = Me.SPOUSE_MAIDENNAME
            newXTDataFormItem.SetValueIfNotNull("SPOUSE_MAIDENNAME", value)
            value = Me.SPOUSE_NICKNAME
            newXTDataFormItem.SetValueIfNotNull("SPOUSE_NICKNAME", value)
            value = Me.SPOUSE_TITLECODEID
            newXTDataFormItem.SetValueIfNotNull("SPOUSE_TITLECODEID", value)
            value = Me.SPOUSE_SUFFIXCODEID
            newXTDataFormItem.SetValueIfNotNull("SPOUSE_SUFFIXCODEID", value)
            value = Me.SPOUSE_GENDERCODE
            newXTDataFormItem.SetValueIfNotNull("SPOUSE_GENDERCODE", value)
            ' The spouse's birth date is converted with ToStorageString, the same as the
            ' constituent's own BIRTHDATE.
            value = Me.SPOUSE_BIRTHDATE.ToStorageString()
            newXTDataFormItem.SetValueIfNotNull("SPOUSE_BIRTHDATE", value)
            value = Me.SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID
            newXTDataFormItem.SetValueIfNotNull("SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID", value)
            value = Me.SPOUSE_EMAILADDRESS_EMAILADDRESS
            newXTDataFormItem.SetValueIfNotNull("SPOUSE_EMAILADDRESS_EMAILADDRESS", value)
            ' The three SPOUSE_COPY_ flags are plain values here. This method itself copies no
            ' address, phone or email into the spouse fields, whatever the flags say.
            value = Me.SPOUSE_COPY_ADDRESS
            newXTDataFormItem.SetValueIfNotNull("SPOUSE_COPY_ADDRESS", value)
            value = Me.SPOUSE_COPY_PHONENUMBER
            newXTDataFormItem.SetValueIfNotNull("SPOUSE_COPY_PHONENUMBER", value)
            value = Me.SPOUSE_COPY_EMAILADDRESS
            newXTDataFormItem.SetValueIfNotNull("SPOUSE_COPY_EMAILADDRESS", value)
            ' The primary business fields are written whether or not PRIMARYBUSINESSID is set,
            ' with the same unconditional handling as the spouse fields.
            value = Me.PRIMARYBUSINESSID
            newXTDataFormItem.SetValueIfNotNull("PRIMARYBUSINESSID", value)
            value = Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEID
            newXTDataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_RELATIONSHIPTYPECODEID", value)
            value = Me.PRIMARYBUSINESS_RECIPROCALTYPECODEID
            newXTDataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_RECIPROCALTYPECODEID", value)
            value = Me.PRIMARYBUSINESS_KEYNAME
            newXTDataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_KEYNAME", value)
            ' The primary business phone is a single set of three scalar keys, not a collection
            ' like PHONES. Only one business number can be carried this way.
            value = Me.PRIMARYBUSINESS_PHONE_PHONETYPECODEID
            newXTDataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_PHONE_PHONETYPECODEID", value)
            value = Me.PRIMARYBUSINESS_PHONE_NUMBER
            newXTDataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_PHONE_NUMBER", value)
            value = Me.PRIMARYBUSINESS_PHONE_COUNTRYID
            newXTDataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_PHONE_COUNTRYID", value)
            value = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID
            newXTDataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID", value)
            value = Me.PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS
            newXTDataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS", value)
            ' The business address repeats part of the main ADDRESS_ block: type, country, block,
            ' city, state, post code, CART, DPC, LOT and the do-not-mail flag. It has no
            ' validation, district, start or end date, or certification keys here. Its reason code
            ' and info source are written further down.
            value = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID
            newXTDataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID", value)
            value = Me.PRIMARYBUSINESS_ADDRESS_COUNTRYID
            newXTDataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_COUNTRYID", value)
            value = Me.PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK
            newXTDataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK", value)
            value = Me.PRIMARYBUSINESS_ADDRESS_CITY
            newXTDataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_CITY", value)
            value = Me.PRIMARYBUSINESS_ADDRESS_STATEID
            newXTDataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_STATEID", value)
            value = Me.PRIMARYBUSINESS_ADDRESS_POSTCODE
            newXTDataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_POSTCODE", value)
            value = Me.PRIMARYBUSINESS_ADDRESS_CART
            newXTDataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_CART", value)
            value = Me.PRIMARYBUSINESS_ADDRESS_DPC
            newXTDataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_DPC", value)
            value = Me.PRIMARYBUSINESS_ADDRESS_LOT
            newXTDataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_LOT", value)
            value = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAIL
            newXTDataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_DONOTMAIL", value)
            ' These industry, employee, subsidiary, web address and parent corporation fields
            ' repeat the row's own organisation fields under the PRIMARYBUSINESS_ prefix. They
            ' come from separate properties, so a value set in one group is not copied to the
            ' other here.
            value = Me.PRIMARYBUSINESS_INDUSTRYCODEID
            newXTDataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_INDUSTRYCODEID", value)
            value = Me.PRIMARYBUSINESS_NUMEMPLOYEES
            newXTDataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_NUMEMPLOYEES", value)
            value = Me.PRIMARYBUSINESS_NUMSUBSIDIARIES
            newXTDataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_NUMSUBSIDIARIES", value)
            value = Me.PRIMARYBUSINESS_WEBADDRESS
            newXTDataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_WEBADDRESS", value)
            value = Me.PRIMARYBUSINESS_PARENTCORPID
            newXTDataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_PARENTCORPID", value)
            value = Me.CONSTITUENCY
            ' This follows the same pattern as PHONES. The loop variable's type,
            ' CONSTITUENCY_DATAITEM, fixes which element type this collection may hold.
            If ((Not (value) Is Nothing) AndAlso (Not (value) Is System.DBNull.Value)) Then
                ' The list is declared inside the If, so each collection gets its own list and
                ' sub-items never carry over from one collection to the next.
                Dim newItemList As New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim singleItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim thisGroupingDataItem As ConstituentBatchRowAddForm3Data.CONSTITUENCY_DATAITEM
                For Each thisGroupingDataItem In CType(value, System.Collections.IEnumerable)
                    ' Each constituency sub-item comes from CONSTITUENCY_DATAITEM's own builder.
                    ' Any change to which keys a constituency carries belongs in that builder, not
                    ' in this method.
                    singleItem = thisGroupingDataItem.BuildDataFormItemForSave()
                    newItemList.Add(singleItem)
                Next
                value = newItemList.ToArray()
            End If
            newXTDataFormItem.SetValueIfNotNull("CONSTITUENCY", value)
            value = Me.INTEREST
            ' Same pattern as PHONES, with elements required to be INTEREST_DATAITEM. An empty
            ' collection still yields a zero-length array.
            If ((Not (value) Is Nothing) AndAlso (Not (value) Is System.DBNull.Value)) Then
                Dim newItemList As New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim singleItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim thisGroupingDataItem As ConstituentBatchRowAddForm3Data.INTEREST_DATAITEM
                For Each thisGroupingDataItem In CType(value, System.Collections.IEnumerable)
                    singleItem = thisGroupingDataItem.BuildDataFormItemForSave()
                    newItemList.Add(singleItem)
                Next
                value = newItemList.ToArray()
            End If
            newXTDataFormItem.SetValueIfNotNull("INTEREST", value)
            ' CONSTIT_SECURITY_ATTRIBUTEID, and CONSTITUENT_SITEID further down, are copied as ids
            ' with no checks. No access or site rule is applied in this method.
            value = Me.CONSTIT_SECURITY_ATTRIBUTEID
            newXTDataFormItem.SetValueIfNotNull("CONSTIT_SECURITY_ATTRIBUTEID", value)
            ' The group fields are written for every row, independent of one another. A row with
            ' no GROUPTYPEID still passes its GROUPMEMBERS, and an empty members collection still
            ' becomes a zero-length array.
            value = Me.GROUPTYPEID
            newXTDataFormItem.SetValueIfNotNull("GROUPTYPEID", value)
            ' This value is passed as it stands, without ToStorageString, unlike BIRTHDATE. If the
            ' property's type changes, what lands in the item changes too.
            value = Me.GROUPSTARTDATE
            newXTDataFormItem.SetValueIfNotNull("GROUPSTARTDATE", value)
            value = Me.GROUPDESCRIPTION
            newXTDataFormItem.SetValueIfNotNull("GROUPDESCRIPTION", value)
            value = Me.GROUPMEMBERS
            ' Same pattern as PHONES, with elements required to be GROUPMEMBERS_DATAITEM. Member
            ' order in the array follows the source collection.
            If ((Not (value) Is Nothing) AndAlso (Not (value) Is System.DBNull.Value)) Then
                Dim newItemList As New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim singleItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim thisGroupingDataItem As ConstituentBatchRowAddForm3Data.GROUPMEMBERS_DATAITEM
                For Each thisGroupingDataItem In CType(value, System.Collections.IEnumerable)
                    singleItem = thisGroupingDataItem.BuildDataFormItemForSave()
                    newItemList.Add(singleItem)
                Next
                value = newItemList.ToArray()
            End If
            newXTDataFormItem.SetValueIfNotNull("GROUPMEMBERS", value)
            ' The program, degree, award and source ids in this second education run are not
            ' linked to EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID above. No consistency between
            ' them is enforced here.
            value = Me.EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID
            newXTDataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID", value)
            value = Me.EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID
            newXTDataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID", value)
            value = Me.EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID
            newXTDataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID", value)
            value = Me.EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID
            newXTDataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID", value)
            value = Me.EDUCATIONALHISTORY_PREFERREDCLASSYEAR
            newXTDataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_PREFERREDCLASSYEAR", value)
            value = Me.EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID
            newXTDataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID", value)
            ' With this call, all four EDUCATIONALHISTORY_ dates in the method pass through
            ' ToStorageString: the start, source, graduation and leaving dates.
            value = Me.EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.ToStorageString()
            newXTDataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE", value)
            ' EDUCATIONALHISTORY_COMMENT is free text, passed as is with no length check or
            ' trimming.
            value = Me.EDUCATIONALHISTORY_COMMENT
            newXTDataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_COMMENT", value)
            value = Me.AFFILIATEDADDITIONALINFORMATION
            ' Same pattern as PHONES, with elements required to be
            ' AFFILIATEDADDITIONALINFORMATION_DATAITEM.
            If ((Not (value) Is Nothing) AndAlso (Not (value) Is System.DBNull.Value)) Then
                Dim newItemList As New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim singleItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim thisGroupingDataItem As ConstituentBatchRowAddForm3Data.AFFILIATEDADDITIONALINFORMATION_DATAITEM
                For Each thisGroupingDataItem In CType(value, System.Collections.IEnumerable)
                    ' Affiliated and unaffiliated additional information are two separate keys
                    ' with separate element types. Each loop casts only to its own type, so the
                    ' two collections are converted independently.
                    singleItem = thisGroupingDataItem.BuildDataFormItemForSave()
                    newItemList.Add(singleItem)
                Next
                value = newItemList.ToArray()
            End If
            newXTDataFormItem.SetValueIfNotNull("AFFILIATEDADDITIONALINFORMATION", value)
            value = Me.UNAFFILIATEDADDITIONALINFORMATION
            ' Same pattern as PHONES, with elements required to be
            ' UNAFFILIATEDADDITIONALINFORMATION_DATAITEM.
            If ((Not (value) Is Nothing) AndAlso (Not (value) Is System.DBNull.Value)) Then
                Dim newItemList As New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim singleItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim thisGroupingDataItem As ConstituentBatchRowAddForm3Data.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM
                For Each thisGroupingDataItem In CType(value, System.Collections.IEnumerable)
                    singleItem = thisGroupingDataItem.BuildDataFormItemForSave()
                    newItemList.Add(singleItem)
                Next
                value = newItemList.ToArray()
            End If
            newXTDataFormItem.SetValueIfNotNull("UNAFFILIATEDADDITIONALINFORMATION", value)
            ' EDUCATIONALINVOLVEMENT sits between education scalar runs, but it is converted on
            ' its own. Its array depends only on this property and its elements' builder.
            value = Me.EDUCATIONALINVOLVEMENT
            ' Same pattern as PHONES, with elements required to be
            ' EDUCATIONALINVOLVEMENT_DATAITEM.
            If ((Not (value) Is Nothing) AndAlso (Not (value) Is System.DBNull.Value)) Then
                Dim newItemList As New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim singleItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim thisGroupingDataItem As ConstituentBatchRowAddForm3Data.EDUCATIONALINVOLVEMENT_DATAITEM
                For Each thisGroupingDataItem In CType(value, System.Collections.IEnumerable)
                    singleItem = thisGroupingDataItem.BuildDataFormItemForSave()
                    newItemList.Add(singleItem)
                Next
                value = newItemList.ToArray()
            End If
            newXTDataFormItem.SetValueIfNotNull("EDUCATIONALINVOLVEMENT", value)
            ' These education dates go through ToStorageString, like EDUCATIONALHISTORY_STARTDATE
            ' above.
            value = Me.EDUCATIONALHISTORY_DATEGRADUATED.ToStorageString()
            newXTDataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_DATEGRADUATED", value)
            value = Me.EDUCATIONALHISTORY_DATELEFT.ToStorageString()
            newXTDataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_DATELEFT", value)
            ' The level and reason code ids are copied without reference to
            ' EDUCATIONALHISTORY_DATELEFT. A reason with no leaving date, or the reverse, passes
            ' through unchanged.
            value = Me.EDUCATIONALHISTORY_LEVELCODEID
            newXTDataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_LEVELCODEID", value)
            value = Me.EDUCATIONALHISTORY_REASONCODEID
            newXTDataFormItem.SetValueIfNotNull("EDUCATIONALHISTORY_REASONCODEID", value)
            value = Me.ADDRESS_DONOTMAILREASONCODEID
            newXTDataFormItem.SetValueIfNotNull("ADDRESS_DONOTMAILREASONCODEID", value)
            ' The business address reason code is just as independent of
            ' PRIMARYBUSINESS_ADDRESS_DONOTMAIL as the main address reason is of its flag.
            value = Me.PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID
            newXTDataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID", value)
            value = Me.ALTERNATELOOKUPIDS
            ' Same pattern as PHONES, with elements required to be ALTERNATELOOKUPIDS_DATAITEM.
            ' Duplicate elements are not merged, so each one produces its own sub-item.
            If ((Not (value) Is Nothing) AndAlso (Not (value) Is System.DBNull.Value)) Then
                Dim newItemList As New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim singleItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim thisGroupingDataItem As ConstituentBatchRowAddForm3Data.ALTERNATELOOKUPIDS_DATAITEM
                For Each thisGroupingDataItem In CType(value, System.Collections.IEnumerable)
                    singleItem = thisGroupingDataItem.BuildDataFormItemForSave()
                    newItemList.Add(singleItem)
                Next
                value = newItemList.ToArray()
            End If
            newXTDataFormItem.SetValueIfNotNull("ALTERNATELOOKUPIDS", value)
            ' PRIMARYBUSINESS_ISPRIMARYORGANIZATION and ISPRIMARYORGANIZATION are distinct flags
            ' read from distinct properties. This method does not make one follow the other.
            value = Me.PRIMARYBUSINESS_ISPRIMARYORGANIZATION
            newXTDataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_ISPRIMARYORGANIZATION", value)
            value = Me.ISPRIMARYORGANIZATION
            newXTDataFormItem.SetValueIfNotNull("ISPRIMARYORGANIZATION", value)
            value = Me.CONSTITUENT_SITEID
            newXTDataFormItem.SetValueIfNotNull("CONSTITUENT_SITEID", value)
            value = Me.TAXDECLARATIONS
            ' Same pattern as PHONES, with elements required to be TAXDECLARATIONS_DATAITEM.
            If ((Not (value) Is Nothing) AndAlso (Not (value) Is System.DBNull.Value)) Then
                Dim newItemList As New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim singleItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim thisGroupingDataItem As ConstituentBatchRowAddForm3Data.TAXDECLARATIONS_DATAITEM
                For Each thisGroupingDataItem In CType(value, System.Collections.IEnumerable)
                    singleItem = thisGroupingDataItem.BuildDataFormItemForSave()
                    newItemList.Add(singleItem)
                Next
                ' For example, a TAXDECLARATIONS collection of two declarations becomes a
                ' two-element DataFormItem array here, replacing the collection in value before
                ' the call below.
                value = newItemList.ToArray()
            End If
            newXTDataFormItem.SetValueIfNotNull("TAXDECLARATIONS", value)
            ' This value is stored as it stands, not through ToStorageString like
            ' ADDRESS_STARTDATE.
            value = Me.ADDRESS_HISTORICALSTARTDATE
            newXTDataFormItem.SetValueIfNotNull("ADDRESS_HISTORICALSTARTDATE", value)
            ' PRIMARYMEMBER_COPYCONTACTINFO is a plain value, like the SPOUSE_COPY_ flags. No
            ' contact information is copied by this method.
            value = Me.PRIMARYMEMBER_COPYCONTACTINFO
            newXTDataFormItem.SetValueIfNotNull("PRIMARYMEMBER_COPYCONTACTINFO", value)
            ' The job fields are split into two runs around SOLICITCODES. Title, category, career
            ' level come first; division, department and schedule code follow it. Check both runs
            ' when changing job details.
            value = Me.PRIMARYBUSINESS_JOBTITLE
            newXTDataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_JOBTITLE", value)
            value = Me.PRIMARYBUSINESS_JOBCATEGORYCODEID
            newXTDataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_JOBCATEGORYCODEID", value)
            value = Me.PRIMARYBUSINESS_CAREERLEVELCODEID
            newXTDataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_CAREERLEVELCODEID", value)
            value = Me.PRIMARYBUSINESS_ADDRESS_INFOSOURCECODEID
            newXTDataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_INFOSOURCECODEID", value)
            ' TITLE2CODEID and SUFFIX2CODEID are separate keys from TITLECODEID and SUFFIXCODEID,
            ' and both pairs are passed on every call. The same holds for the spouse's two title
            ' and suffix pairs.
            value = Me.TITLE2CODEID
            newXTDataFormItem.SetValueIfNotNull("TITLE2CODEID", value)
            value = Me.SUFFIX2CODEID
            newXTDataFormItem.SetValueIfNotNull("SUFFIX2CODEID", value)
            value = Me.SPOUSE_TITLE2CODEID
            newXTDataFormItem.SetValueIfNotNull("SPOUSE_TITLE2CODEID", value)
            value = Me.SPOUSE_SUFFIX2CODEID
            newXTDataFormItem.SetValueIfNotNull("SPOUSE_SUFFIX2CODEID", value)
            value = Me.SOLICITCODES
            ' Same pattern as PHONES, with elements required to be SOLICITCODES_DATAITEM.
            If ((Not (value) Is Nothing) AndAlso (Not (value) Is System.DBNull.Value)) Then
                Dim newItemList As New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim singleItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim thisGroupingDataItem As ConstituentBatchRowAddForm3Data.SOLICITCODES_DATAITEM
                For Each thisGroupingDataItem In CType(value, System.Collections.IEnumerable)
                    singleItem = thisGroupingDataItem.BuildDataFormItemForSave()
                    newItemList.Add(singleItem)
                Next
                value = newItemList.ToArray()
            End If
            newXTDataFormItem.SetValueIfNotNull("SOLICITCODES", value)
            value = Me.PRIMARYBUSINESS_JOBDIVISION
            newXTDataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_JOBDIVISION", value)
            value = Me.PRIMARYBUSINESS_JOBDEPARTMENT
            newXTDataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_JOBDEPARTMENT", value)
            value = Me.PRIMARYBUSINESS_JOBSCHEDULECODEID
            newXTDataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_JOBSCHEDULECODEID", value)
            ' The SIMPLELIST properties are passed directly, not through the sub-item loop used
            ' for PHONES, so whatever they hold reaches SetValueIfNotNull unconverted.
            value = Me.SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST
            newXTDataFormItem.SetValueIfNotNull("SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST", value)
            value = Me.SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST
            newXTDataFormItem.SetValueIfNotNull("SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST", value)
            value = Me.PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST
            newXTDataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST", value)
            value = Me.PRIMARYBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST
            newXTDataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST", value)
            ' The ethnicity, religion, target and income code ids and BIRTHPLACE are plain scalar
            ' copies, with no lookup or validation in this method.
            value = Me.ETHNICITYCODEID
            newXTDataFormItem.SetValueIfNotNull("ETHNICITYCODEID", value)
            value = Me.RELIGIONCODEID
            newXTDataFormItem.SetValueIfNotNull("RELIGIONCODEID", value)
            value = Me.TARGETCODEID
            newXTDataFormItem.SetValueIfNotNull("TARGETCODEID", value)
            value = Me.INCOMECODEID
            newXTDataFormItem.SetValueIfNotNull("INCOMECODEID", value)
            value = Me.BIRTHPLACE
            newXTDataFormItem.SetValueIfNotNull("BIRTHPLACE", value)
            ' The soft-credit exists flags and match factors come in primary and reciprocal pairs,
            ' for the business here and the spouse below. Each is read from its own property, so a
            ' match factor is passed even when its exists flag is false.
            value = Me.PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS
            newXTDataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS", value)
            value = Me.PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR
            newXTDataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR", value)
            value = Me.PRIMARYBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
            newXTDataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", value)
            value = Me.PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR
            newXTDataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR", value)
            ' The recognition type code ids are likewise a primary and reciprocal pair. Neither is
            ' derived from the other or from the soft-credit values above.
            value = Me.PRIMARYBUSINESS_PRIMARYRECOGNITIONTYPECODEID
            newXTDataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_PRIMARYRECOGNITIONTYPECODEID", value)
            value = Me.PRIMARYBUSINESS_RECIPROCALRECOGNITIONTYPECODEID
            newXTDataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_RECIPROCALRECOGNITIONTYPECODEID", value)
            ' These three email start dates are stored as they stand, without ToStorageString.
            value = Me.EMAILADDRESS_STARTDATE
            newXTDataFormItem.SetValueIfNotNull("EMAILADDRESS_STARTDATE", value)
            value = Me.SPOUSE_EMAILADDRESS_STARTDATE
            newXTDataFormItem.SetValueIfNotNull("SPOUSE_EMAILADDRESS_STARTDATE", value)
            value = Me.PRIMARYBUSINESS_EMAILADDRESS_STARTDATE
            newXTDataFormItem.SetValueIfNotNull("PRIMARYBUSINESS_EMAILADDRESS_STARTDATE", value)
            ' The spouse soft-credit and recognition fields mirror the business ones just above.
            ' They are read from separate SPOUSE_ properties, so setting one group leaves the
            ' other unchanged.
            value = Me.SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS
            newXTDataFormItem.SetValueIfNotNull("SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS", value)
            value = Me.SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR
            newXTDataFormItem.SetValueIfNotNull("SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR", value)
            value = Me.SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
            newXTDataFormItem.SetValueIfNotNull("SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", value)
            value = Me.SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR
            newXTDataFormItem.SetValueIfNotNull("SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR", value)
            ' These are the last keys written. No later step in this method revisits or
            ' post-processes the item before it is returned.
            value = Me.SPOUSE_PRIMARYRECOGNITIONTYPECODEID
            newXTDataFormItem.SetValueIfNotNull("SPOUSE_PRIMARYRECOGNITIONTYPECODEID", value)
            value = Me.SPOUSE_RECIPROCALRECOGNITIONTYPECODEID
            newXTDataFormItem.SetValueIfNotNull("SPOUSE_RECIPROCALRECOGNITIONTYPECODEID", value)

            ' The item is returned with every key above passed through SetValueIfNotNull. Nested
            ' sub-items are new objects built during this call.
            Return newXTDataFormItem
        End Function

    End Class

End Namespace
