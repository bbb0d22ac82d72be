Namespace AddForms.Constituent
    Partial Public NotInheritable Class ConstituentBatchRowCommitAddForm3Data
        Inherits WebAPI.AddFormData

        ''' <summary>
        ''' This builds the save payload for one batch row as a new DataFormItem on every call.
        ''' Scalar properties are set under literal upper-case keys. BIRTHDATE, DECEASEDDATE,
        ''' ADDRESS_STARTDATE, ADDRESS_ENDDATE, SPOUSE_BIRTHDATE and the EDUCATIONALHISTORY_ start,
        ''' source, graduated and left dates go through ToStorageString first. All other date-named
        ''' properties, such as GROUPSTARTDATE, EMAILADDRESS_STARTDATE, ADDRESS_HISTORICALSTARTDATE
        ''' and ADDRESS_LASTVALIDATIONATTEMPTDATE, are passed as their own values. Collection
        ''' properties become arrays of child DataFormItems. The key strings are separate from the
        ''' property names: renaming a property does not change its key, and editing a key changes
        ''' the field the value is filed under.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As XmlTypes.DataForms.DataFormItem

            ' build the base item and set its properties
            Dim oItem As New XmlTypes.DataForms.DataFormItem
            ' One Object variable is reused for every field, so value-type properties are boxed
            ' here. Each block assigns it before calling SetValueIfNotNull, and that is what keeps
            ' one field's value from being filed under the next key. A block whose assignment is
            ' removed or moved below its SetValueIfNotNull call would store the previous field's
            ' value under its own key. In the collection blocks the variable is reassigned again,
            ' to the child array. When the property is Nothing or DBNull.Value, it keeps that raw
            ' value, and that value is what gets passed on.
            Dim oVal As Object = Nothing

            ' This holds one child item between its build and its Add, and is overwritten on every
            ' pass. It is not read after any loop, so its last value has no effect on the returned
            ' item.
            Dim oSubItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' A new list is created at the start of every collection block, never reused. Without
            ' that, the children of one collection would carry over into the next. For example,
            ' two phones followed by three constituency rows would store five items under
            ' CONSTITUENCY. List.ToArray copies into a new array, so the array stored on the item
            ' does not share storage with the list.
            Dim oSubItemList As List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)

            ' Inside this block every leading-dot name is a property of this instance. The
            ' properties are read in the order listed, so any getter with side effects runs in
            ' that order during a build.
            With Me

                ' get the value of the primary field
                oVal = .BATCHNUMBER
                ' set the value on the item
                oItem.SetValueIfNotNull("BATCHNUMBER", oVal)

                ' get the value of the primary field
                oVal = .ISORGANIZATION
                ' set the value on the item
                oItem.SetValueIfNotNull("ISORGANIZATION", oVal)

                ' get the value of the primary field
                oVal = .KEYNAME
                ' set the value on the item
                oItem.SetValueIfNotNull("KEYNAME", oVal)

                ' get the value of the primary field
                oVal = .FIRSTNAME
                ' set the value on the item
                oItem.SetValueIfNotNull("FIRSTNAME", oVal)

                ' get the value of the primary field
                oVal = .MIDDLENAME
                ' set the value on the item
                oItem.SetValueIfNotNull("MIDDLENAME", oVal)

                ' get the value of the primary field
                oVal = .MAIDENNAME
                ' set the value on the item
                oItem.SetValueIfNotNull("MAIDENNAME", oVal)

                ' get the value of the primary field
                oVal = .NICKNAME
                ' set the value on the item
                oItem.SetValueIfNotNull("NICKNAME", oVal)

                ' get the value of the primary field
                oVal = .TITLECODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("TITLECODEID", oVal)

                ' get the value of the primary field
                oVal = .SUFFIXCODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("SUFFIXCODEID", oVal)

                ' get the value of the primary field
                oVal = .BIRTHDATE.ToStorageString()
                ' set the value on the item
                oItem.SetValueIfNotNull("BIRTHDATE", oVal)

                ' get the value of the primary field
                oVal = .GENDERCODE
                ' set the value on the item
                oItem.SetValueIfNotNull("GENDERCODE", oVal)

                ' get the value of the primary field
                oVal = .WEBADDRESS
                ' set the value on the item
                oItem.SetValueIfNotNull("WEBADDRESS", oVal)

                ' get the value of the primary field
                oVal = .INDUSTRYCODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("INDUSTRYCODEID", oVal)

                ' get the value of the primary field
                oVal = .PARENTCORPID
                ' set the value on the item
                oItem.SetValueIfNotNull("PARENTCORPID", oVal)

                ' get the value of the primary field
                oVal = .NUMEMPLOYEES
                ' set the value on the item
                oItem.SetValueIfNotNull("NUMEMPLOYEES", oVal)

                ' get the value of the primary field
                oVal = .NUMSUBSIDIARIES
                ' set the value on the item
                oItem.SetValueIfNotNull("NUMSUBSIDIARIES", oVal)

                ' get the value of the primary field
                oVal = .ADDRESS_ADDRESSTYPECODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("ADDRESS_ADDRESSTYPECODEID", oVal)

                ' get the value of the primary field
                oVal = .ADDRESS_COUNTRYID
                ' set the value on the item
                oItem.SetValueIfNotNull("ADDRESS_COUNTRYID", oVal)

                ' get the value of the primary field
                oVal = .ADDRESS_ADDRESSBLOCK
                ' set the value on the item
                oItem.SetValueIfNotNull("ADDRESS_ADDRESSBLOCK", oVal)

                ' get the value of the primary field
                oVal = .ADDRESS_CITY
                ' set the value on the item
                oItem.SetValueIfNotNull("ADDRESS_CITY", oVal)

                ' get the value of the primary field
                oVal = .ADDRESS_STATEID
                ' set the value on the item
                oItem.SetValueIfNotNull("ADDRESS_STATEID", oVal)

                ' get the value of the primary field
                oVal = .ADDRESS_POSTCODE
                ' set the value on the item
                oItem.SetValueIfNotNull("ADDRESS_POSTCODE", oVal)

                ' get the value of the primary field
                oVal = .ADDRESS_DONOTMAIL
                ' set the value on the item
                oItem.SetValueIfNotNull("ADDRESS_DONOTMAIL", oVal)

                ' get the value of the primary field
                oVal = .ADDRESS_COUNTYCODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("ADDRESS_COUNTYCODEID", oVal)

                ' get the value of the primary field
                oVal = .ADDRESS_OMITFROMVALIDATION
                ' set the value on the item
                oItem.SetValueIfNotNull("ADDRESS_OMITFROMVALIDATION", oVal)

                ' get the value of the primary field
                oVal = .ADDRESS_CONGRESSIONALDISTRICTCODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("ADDRESS_CONGRESSIONALDISTRICTCODEID", oVal)

                ' get the value of the primary field
                oVal = .ADDRESS_STATEHOUSEDISTRICTCODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("ADDRESS_STATEHOUSEDISTRICTCODEID", oVal)

                ' get the value of the primary field
                oVal = .ADDRESS_STATESENATEDISTRICTCODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("ADDRESS_STATESENATEDISTRICTCODEID", oVal)

                ' get the value of the primary field
                oVal = .ADDRESS_LOCALPRECINCTCODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("ADDRESS_LOCALPRECINCTCODEID", oVal)

                ' get the value of the primary field
                oVal = .ADDRESS_INFOSOURCECODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("ADDRESS_INFOSOURCECODEID", oVal)

                ' get the value of the primary field
                oVal = .ADDRESS_REGIONCODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("ADDRESS_REGIONCODEID", oVal)

                ' get the value of the primary field
                oVal = .ADDRESS_LASTVALIDATIONATTEMPTDATE
                ' set the value on the item
                oItem.SetValueIfNotNull("ADDRESS_LASTVALIDATIONATTEMPTDATE", oVal)

                ' get the value of the primary field
                oVal = .ADDRESS_VALIDATIONMESSAGE
                ' set the value on the item
                oItem.SetValueIfNotNull("ADDRESS_VALIDATIONMESSAGE", oVal)

                ' get the value of the primary field
                oVal = .ADDRESS_CERTIFICATIONDATA
                ' set the value on the item
                oItem.SetValueIfNotNull("ADDRESS_CERTIFICATIONDATA", oVal)

                ' get the value of the primary field
                oVal = .PHONES
                ' make sure we have a valid value
                If ((oVal IsNot Nothing) AndAlso (oVal IsNot DBNull.Value)) Then
                    ' loop through the items
                    oSubItemList = New List(Of XmlTypes.DataForms.DataFormItem)
                    ' PHONES is the first of several collection fields, and all of them use the
                    ' same loop shape, so the rules here hold for each. The DirectCast fails with
                    ' an InvalidCastException if the value is not an IEnumerable. Because the loop
                    ' variable is typed, each element is cast to PHONES_DATAITEM, and an element
                    ' of any other type throws as well. A Nothing element is not skipped: it
                    ' becomes a Nothing oDataItem, and the call on it throws a
                    ' NullReferenceException. Children keep the order in which the collection
                    ' enumerates them, and duplicates are kept as separate entries because nothing
                    ' here compares them. For example, three phone entries give a three-element
                    ' array in the same order. An empty collection gives a zero-length array,
                    ' which is not Nothing, so the key is still passed a value.
                    For Each oDataItem As ConstituentBatchRowCommitAddForm3Data.PHONES_DATAITEM In DirectCast(oVal, System.Collections.IEnumerable)
                        ' get the data form item for each
                        oSubItem = oDataItem.BuildDataFormItemForSave()
                        ' add it to the list
                        oSubItemList.Add(oSubItem)
                    Next
                    ' reset the val to the array of values
                    oVal = oSubItemList.ToArray()
                End If
                ' set the value on the item
                oItem.SetValueIfNotNull("PHONES", oVal)

                ' get the value of the primary field
                oVal = .EMAILADDRESS_EMAILADDRESSTYPECODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESSTYPECODEID", oVal)

                ' get the value of the primary field
                oVal = .EMAILADDRESS_EMAILADDRESS
                ' set the value on the item
                oItem.SetValueIfNotNull("EMAILADDRESS_EMAILADDRESS", oVal)

                ' get the value of the primary field
                oVal = .CUSTOMIDENTIFIER
                ' set the value on the item
                oItem.SetValueIfNotNull("CUSTOMIDENTIFIER", oVal)

                ' get the value of the primary field
                oVal = .VALIDATEONLY
                ' set the value on the item
                oItem.SetValueIfNotNull("VALIDATEONLY", oVal)

                ' get the value of the primary field
                oVal = .ADDRESS_CART
                ' set the value on the item
                oItem.SetValueIfNotNull("ADDRESS_CART", oVal)

                ' get the value of the primary field
                oVal = .ADDRESS_DPC
                ' set the value on the item
                oItem.SetValueIfNotNull("ADDRESS_DPC", oVal)

                ' get the value of the primary field
                oVal = .ADDRESS_LOT
                ' set the value on the item
                oItem.SetValueIfNotNull("ADDRESS_LOT", oVal)

                ' get the value of the primary field
                oVal = .ADDRESS_STARTDATE.ToStorageString()
                ' set the value on the item
                oItem.SetValueIfNotNull("ADDRESS_STARTDATE", oVal)

                ' get the value of the primary field
                oVal = .ADDRESS_ENDDATE.ToStorageString()
                ' set the value on the item
                oItem.SetValueIfNotNull("ADDRESS_ENDDATE", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYADDRESSEE_NAMEFORMATTYPECODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYADDRESSEE_NAMEFORMATTYPECODEID", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYADDRESSEE_NAMEFORMATFUNCTIONID", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYSALUTATION_NAMEFORMATTYPECODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYSALUTATION_NAMEFORMATTYPECODEID", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYSALUTATION_NAMEFORMATFUNCTIONID
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYSALUTATION_NAMEFORMATFUNCTIONID", oVal)

                ' get the value of the primary field
                oVal = .ISDECEASED
                ' set the value on the item
                oItem.SetValueIfNotNull("ISDECEASED", oVal)

                ' get the value of the primary field
                oVal = .DECEASEDDATE.ToStorageString()
                ' set the value on the item
                oItem.SetValueIfNotNull("DECEASEDDATE", oVal)

                ' get the value of the primary field
                oVal = .EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID
                ' set the value on the item
                oItem.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALINSTITUTIONID", oVal)

                ' get the value of the primary field
                oVal = .EDUCATIONALHISTORY_ISPRIMARYRECORD
                ' set the value on the item
                oItem.SetValueIfNotNull("EDUCATIONALHISTORY_ISPRIMARYRECORD", oVal)

                ' get the value of the primary field
                oVal = .EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE
                ' set the value on the item
                oItem.SetValueIfNotNull("EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODE", oVal)

                ' get the value of the primary field
                oVal = .EDUCATIONALHISTORY_CLASSOF
                ' set the value on the item
                oItem.SetValueIfNotNull("EDUCATIONALHISTORY_CLASSOF", oVal)

                ' get the value of the primary field
                oVal = .EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALDEGREECODEID", oVal)

                ' get the value of the primary field
                oVal = .EDUCATIONALHISTORY_STARTDATE.ToStorageString()
                ' set the value on the item
                oItem.SetValueIfNotNull("EDUCATIONALHISTORY_STARTDATE", oVal)

                ' get the value of the primary field
                oVal = .SPOUSEID
                ' set the value on the item
                oItem.SetValueIfNotNull("SPOUSEID", oVal)

                ' get the value of the primary field
                oVal = .SPOUSE_RELATIONSHIPTYPECODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("SPOUSE_RELATIONSHIPTYPECODEID", oVal)

                ' get the value of the primary field
                oVal = .SPOUSE_RECIPROCALTYPECODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("SPOUSE_RECIPROCALTYPECODEID", oVal)

                ' get the value of the primary field
                oVal = .SPOUSE_KEYNAME
                ' set the value on the item
                oItem.SetValueIfNotNull("SPOUSE_KEYNAME", oVal)

                ' get the value of the primary field
                oVal = .SPOUSE_FIRSTNAME
                ' set the value on the item
                oItem.SetValueIfNotNull("SPOUSE_FIRSTNAME", oVal)

                ' get the value of the primary field
                oVal = .SPOUSE_MIDDLENAME
                ' set the value on the item
                oItem.SetValueIfNotNull("SPOUSE_MIDDLENAME", oVal)

                ' get the value of the primary field
                oVal = .SPOUSE_MAIDENNAME
                ' set the value on the item
                oItem.SetValueIfNotNull("SPOUSE_MAIDENNAME", oVal)

                ' get the value of the primary field
                oVal = .SPOUSE_NICKNAME
                ' set the value on the item
                oItem.SetValueIfNotNull("SPOUSE_NICKNAME", oVal)

                ' get the value of the primary field
                oVal = .SPOUSE_TITLECODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("SPOUSE_TITLECODEID", oVal)

                ' get the value of the primary field
                oVal = .SPOUSE_SUFFIXCODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("SPOUSE_SUFFIXCODEID", oVal)

                ' get the value of the primary field
                oVal = .SPOUSE_GENDERCODE
                ' set the value on the item
                oItem.SetValueIfNotNull("SPOUSE_GENDERCODE", oVal)

                ' get the value of the primary field
                oVal = .SPOUSE_BIRTHDATE.ToStorageString()
                ' set the value on the item
                oItem.SetValueIfNotNull("SPOUSE_BIRTHDATE", oVal)

                ' get the value of the primary field
                oVal = .SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("SPOUSE_EMAILADDRESS_EMAILADDRESSTYPECODEID", oVal)

                ' get the value of the primary field
                oVal = .SPOUSE_EMAILADDRESS_EMAILADDRESS
                ' set the value on the item
                oItem.SetValueIfNotNull("SPOUSE_EMAILADDRESS_EMAILADDRESS", oVal)

                ' get the value of the primary field
                oVal = .SPOUSE_COPY_ADDRESS
                ' set the value on the item
                oItem.SetValueIfNotNull("SPOUSE_COPY_ADDRESS", oVal)

                ' get the value of the primary field
                oVal = .SPOUSE_COPY_PHONENUMBER
                ' set the value on the item
                oItem.SetValueIfNotNull("SPOUSE_COPY_PHONENUMBER", oVal)

                ' get the value of the primary field
                oVal = .SPOUSE_COPY_EMAILADDRESS
                ' set the value on the item
                oItem.SetValueIfNotNull("SPOUSE_COPY_EMAILADDRESS", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYBUSINESSID
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYBUSINESSID", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYBUSINESS_RELATIONSHIPTYPECODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYBUSINESS_RELATIONSHIPTYPECODEID", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYBUSINESS_RECIPROCALTYPECODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYBUSINESS_RECIPROCALTYPECODEID", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYBUSINESS_KEYNAME
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYBUSINESS_KEYNAME", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYBUSINESS_PHONE_PHONETYPECODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYBUSINESS_PHONE_PHONETYPECODEID", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYBUSINESS_PHONE_NUMBER
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYBUSINESS_PHONE_NUMBER", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYBUSINESS_PHONE_COUNTRYID
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYBUSINESS_PHONE_COUNTRYID", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESSTYPECODEID", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYBUSINESS_EMAILADDRESS_EMAILADDRESS", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_ADDRESSTYPECODEID", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYBUSINESS_ADDRESS_COUNTRYID
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_COUNTRYID", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_ADDRESSBLOCK", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYBUSINESS_ADDRESS_CITY
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_CITY", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYBUSINESS_ADDRESS_STATEID
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_STATEID", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYBUSINESS_ADDRESS_POSTCODE
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_POSTCODE", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYBUSINESS_ADDRESS_CART
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_CART", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYBUSINESS_ADDRESS_DPC
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_DPC", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYBUSINESS_ADDRESS_LOT
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_LOT", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYBUSINESS_ADDRESS_DONOTMAIL
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_DONOTMAIL", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYBUSINESS_INDUSTRYCODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYBUSINESS_INDUSTRYCODEID", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYBUSINESS_NUMEMPLOYEES
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYBUSINESS_NUMEMPLOYEES", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYBUSINESS_NUMSUBSIDIARIES
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYBUSINESS_NUMSUBSIDIARIES", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYBUSINESS_WEBADDRESS
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYBUSINESS_WEBADDRESS", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYBUSINESS_PARENTCORPID
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYBUSINESS_PARENTCORPID", oVal)

                ' get the value of the primary field
                oVal = .CONSTITUENCY
                ' make sure we have a valid value
                If ((oVal IsNot Nothing) AndAlso (oVal IsNot DBNull.Value)) Then
                    ' loop through the items
                    oSubItemList = New List(Of XmlTypes.DataForms.DataFormItem)
                    ' Constituency rows follow the same rules as the phones loop. Each element
                    ' must be a CONSTITUENCY_DATAITEM, or the implicit cast throws. A Nothing
                    ' element throws when its builder is called. Order and duplicates pass through
                    ' unchanged. If CONSTITUENCY is DBNull.Value, the loop is skipped and
                    ' DBNull.Value itself is handed to SetValueIfNotNull rather than an array.
                    For Each oDataItem As ConstituentBatchRowCommitAddForm3Data.CONSTITUENCY_DATAITEM In DirectCast(oVal, System.Collections.IEnumerable)
                        ' get the data form item for each
                        oSubItem = oDataItem.BuildDataFormItemForSave()
                        ' add it to the list
                        oSubItemList.Add(oSubItem)
                    Next
                    ' reset the val to the array of values
                    oVal = oSubItemList.ToArray()
                End If
                ' set the value on the item
                oItem.SetValueIfNotNull("CONSTITUENCY", oVal)

                ' get the value of the primary field
                oVal = .INTEREST
                ' make sure we have a valid value
                If ((oVal IsNot Nothing) AndAlso (oVal IsNot DBNull.Value)) Then
                    ' loop through the items
                    oSubItemList = New List(Of XmlTypes.DataForms.DataFormItem)
                    ' Interest rows are converted one by one through each INTEREST_DATAITEM's own
                    ' builder, so the child keys come from that class, not from this method. The
                    ' array length always equals the number of elements enumerated. An empty
                    ' interest collection gives a zero-length array.
                    For Each oDataItem As ConstituentBatchRowCommitAddForm3Data.INTEREST_DATAITEM In DirectCast(oVal, System.Collections.IEnumerable)
                        ' get the data form item for each
                        oSubItem = oDataItem.BuildDataFormItemForSave()
                        ' add it to the list
                        oSubItemList.Add(oSubItem)
                    Next
                    ' reset the val to the array of values
                    oVal = oSubItemList.ToArray()
                End If
                ' set the value on the item
                oItem.SetValueIfNotNull("INTEREST", oVal)

                ' get the value of the primary field
                oVal = .CONSTIT_SECURITY_ATTRIBUTEID
                ' set the value on the item
                oItem.SetValueIfNotNull("CONSTIT_SECURITY_ATTRIBUTEID", oVal)

                ' get the value of the primary field
                oVal = .GROUPTYPEID
                ' set the value on the item
                oItem.SetValueIfNotNull("GROUPTYPEID", oVal)

                ' get the value of the primary field
                oVal = .GROUPSTARTDATE
                ' set the value on the item
                oItem.SetValueIfNotNull("GROUPSTARTDATE", oVal)

                ' get the value of the primary field
                oVal = .GROUPDESCRIPTION
                ' set the value on the item
                oItem.SetValueIfNotNull("GROUPDESCRIPTION", oVal)

                ' get the value of the primary field
                oVal = .GROUPMEMBERS
                ' make sure we have a valid value
                If ((oVal IsNot Nothing) AndAlso (oVal IsNot DBNull.Value)) Then
                    ' loop through the items
                    oSubItemList = New List(Of XmlTypes.DataForms.DataFormItem)
                    ' Group members are built after GROUPTYPEID, GROUPSTARTDATE and
                    ' GROUPDESCRIPTION have been set. Because each call writes a different key,
                    ' the order of these calls does not matter for the result. Each element must
                    ' be a GROUPMEMBERS_DATAITEM, and a Nothing element throws when its builder is
                    ' called. Duplicate members are not merged.
                    For Each oDataItem As ConstituentBatchRowCommitAddForm3Data.GROUPMEMBERS_DATAITEM In DirectCast(oVal, System.Collections.IEnumerable)
                        ' get the data form item for each
                        oSubItem = oDataItem.BuildDataFormItemForSave()
                        ' add it to the list
                        oSubItemList.Add(oSubItem)
                    Next
                    ' reset the val to the array of values
                    oVal = oSubItemList.ToArray()
                End If
                ' set the value on the item
                oItem.SetValueIfNotNull("GROUPMEMBERS", oVal)

                ' get the value of the primary field
                oVal = .EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID
                ' set the value on the item
                oItem.SetValueIfNotNull("EDUCATIONALHISTORY_ACADEMICCATALOGPROGRAMID", oVal)

                ' get the value of the primary field
                oVal = .EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALPROGRAMCODEID", oVal)

                ' get the value of the primary field
                oVal = .EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID
                ' set the value on the item
                oItem.SetValueIfNotNull("EDUCATIONALHISTORY_ACADEMICCATALOGDEGREEID", oVal)

                ' get the value of the primary field
                oVal = .EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALAWARDCODEID", oVal)

                ' get the value of the primary field
                oVal = .EDUCATIONALHISTORY_PREFERREDCLASSYEAR
                ' set the value on the item
                oItem.SetValueIfNotNull("EDUCATIONALHISTORY_PREFERREDCLASSYEAR", oVal)

                ' get the value of the primary field
                oVal = .EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALSOURCECODEID", oVal)

                ' get the value of the primary field
                oVal = .EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE.ToStorageString()
                ' set the value on the item
                oItem.SetValueIfNotNull("EDUCATIONALHISTORY_EDUCATIONALSOURCEDATE", oVal)

                ' get the value of the primary field
                oVal = .EDUCATIONALHISTORY_COMMENT
                ' set the value on the item
                oItem.SetValueIfNotNull("EDUCATIONALHISTORY_COMMENT", oVal)

                ' get the value of the primary field
                oVal = .AFFILIATEDADDITIONALINFORMATION
                ' make sure we have a valid value
                If ((oVal IsNot Nothing) AndAlso (oVal IsNot DBNull.Value)) Then
                    ' loop through the items
                    oSubItemList = New List(Of XmlTypes.DataForms.DataFormItem)
                    ' Affiliated additional information uses
                    ' AFFILIATEDADDITIONALINFORMATION_DATAITEM children. This list is separate
                    ' from the unaffiliated one below it, because each block creates its own list
                    ' and array. Order and count pass through unchanged.
                    For Each oDataItem As ConstituentBatchRowCommitAddForm3Data.AFFILIATEDADDITIONALINFORMATION_DATAITEM In DirectCast(oVal, System.Collections.IEnumerable)
                        ' get the data form item for each
                        oSubItem = oDataItem.BuildDataFormItemForSave()
                        ' add it to the list
                        oSubItemList.Add(oSubItem)
                    Next
                    ' reset the val to the array of values
                    oVal = oSubItemList.ToArray()
                End If
                ' set the value on the item
                oItem.SetValueIfNotNull("AFFILIATEDADDITIONALINFORMATION", oVal)

                ' get the value of the primary field
                oVal = .UNAFFILIATEDADDITIONALINFORMATION
                ' make sure we have a valid value
                If ((oVal IsNot Nothing) AndAlso (oVal IsNot DBNull.Value)) Then
                    ' loop through the items
                    oSubItemList = New List(Of XmlTypes.DataForms.DataFormItem)
                    ' Unaffiliated additional information goes through the same conversion, with
                    ' UNAFFILIATEDADDITIONALINFORMATION_DATAITEM as the required element type. An
                    ' element of any other type throws an InvalidCastException partway through the
                    ' loop. When that happens, no value is set for this key, and the item is not
                    ' returned.
                    For Each oDataItem As ConstituentBatchRowCommitAddForm3Data.UNAFFILIATEDADDITIONALINFORMATION_DATAITEM In DirectCast(oVal, System.Collections.IEnumerable)
                        ' get the data form item for each
                        oSubItem = oDataItem.BuildDataFormItemForSave()
                        ' add it to the list
                        oSubItemList.Add(oSubItem)
                    Next
                    ' reset the val to the array of values
                    oVal = oSubItemList.ToArray()
                End If
                ' set the value on the item
                oItem.SetValueIfNotNull("UNAFFILIATEDADDITIONALINFORMATION", oVal)

                ' get the value of the primary field
                oVal = .EDUCATIONALINVOLVEMENT
                ' make sure we have a valid value
                If ((oVal IsNot Nothing) AndAlso (oVal IsNot DBNull.Value)) Then
                    ' loop through the items
                    oSubItemList = New List(Of XmlTypes.DataForms.DataFormItem)
                    ' Educational involvement rows are built here, separately from the single
                    ' EDUCATIONALHISTORY_ scalar fields around them. Those scalars describe one
                    ' history record on the main item, while this collection becomes its own array
                    ' of EDUCATIONALINVOLVEMENT_DATAITEM children.
                    For Each oDataItem As ConstituentBatchRowCommitAddForm3Data.EDUCATIONALINVOLVEMENT_DATAITEM In DirectCast(oVal, System.Collections.IEnumerable)
                        ' get the data form item for each
                        oSubItem = oDataItem.BuildDataFormItemForSave()
                        ' add it to the list
                        oSubItemList.Add(oSubItem)
                    Next
                    ' reset the val to the array of values
                    oVal = oSubItemList.ToArray()
                End If
                ' set the value on the item
                oItem.SetValueIfNotNull("EDUCATIONALINVOLVEMENT", oVal)

                ' get the value of the primary field
                oVal = .EDUCATIONALHISTORY_DATEGRADUATED.ToStorageString()
                ' set the value on the item
                oItem.SetValueIfNotNull("EDUCATIONALHISTORY_DATEGRADUATED", oVal)

                ' get the value of the primary field
                oVal = .EDUCATIONALHISTORY_DATELEFT.ToStorageString()
                ' set the value on the item
                oItem.SetValueIfNotNull("EDUCATIONALHISTORY_DATELEFT", oVal)

                ' get the value of the primary field
                oVal = .EDUCATIONALHISTORY_LEVELCODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("EDUCATIONALHISTORY_LEVELCODEID", oVal)

                ' get the value of the primary field
                oVal = .EDUCATIONALHISTORY_REASONCODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("EDUCATIONALHISTORY_REASONCODEID", oVal)

                ' get the value of the primary field
                oVal = .ADDRESS_DONOTMAILREASONCODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("ADDRESS_DONOTMAILREASONCODEID", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID", oVal)

                ' get the value of the primary field
                oVal = .ALTERNATELOOKUPIDS
                ' make sure we have a valid value
                If ((oVal IsNot Nothing) AndAlso (oVal IsNot DBNull.Value)) Then
                    ' loop through the items
                    oSubItemList = New List(Of XmlTypes.DataForms.DataFormItem)
                    ' Alternate lookup IDs are copied as given. No check for repeated or empty IDs
                    ' is made in this loop, so two equal entries become two child items. Each
                    ' element must be an ALTERNATELOOKUPIDS_DATAITEM.
                    For Each oDataItem As ConstituentBatchRowCommitAddForm3Data.ALTERNATELOOKUPIDS_DATAITEM In DirectCast(oVal, System.Collections.IEnumerable)
                        ' get the data form item for each
                        oSubItem = oDataItem.BuildDataFormItemForSave()
                        ' add it to the list
                        oSubItemList.Add(oSubItem)
                    Next
                    ' reset the val to the array of values
                    oVal = oSubItemList.ToArray()
                End If
                ' set the value on the item
                oItem.SetValueIfNotNull("ALTERNATELOOKUPIDS", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYBUSINESS_ISPRIMARYORGANIZATION
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYBUSINESS_ISPRIMARYORGANIZATION", oVal)

                ' get the value of the primary field
                oVal = .ISPRIMARYORGANIZATION
                ' set the value on the item
                oItem.SetValueIfNotNull("ISPRIMARYORGANIZATION", oVal)

                ' get the value of the primary field
                oVal = .CONSTITUENT_SITEID
                ' set the value on the item
                oItem.SetValueIfNotNull("CONSTITUENT_SITEID", oVal)

                ' get the value of the primary field
                oVal = .TAXDECLARATIONS
                ' make sure we have a valid value
                If ((oVal IsNot Nothing) AndAlso (oVal IsNot DBNull.Value)) Then
                    ' loop through the items
                    oSubItemList = New List(Of XmlTypes.DataForms.DataFormItem)
                    ' Tax declarations become an array of TAXDECLARATIONS_DATAITEM children, in
                    ' the same order the collection yields them. A failure inside any child's
                    ' builder propagates out of this method, and no item is returned.
                    For Each oDataItem As ConstituentBatchRowCommitAddForm3Data.TAXDECLARATIONS_DATAITEM In DirectCast(oVal, System.Collections.IEnumerable)
                        ' get the data form item for each
                        oSubItem = oDataItem.BuildDataFormItemForSave()
                        ' add it to the list
                        oSubItemList.Add(oSubItem)
                    Next
                    ' reset the val to the array of values
                    oVal = oSubItemList.ToArray()
                End If
                ' set the value on the item
                oItem.SetValueIfNotNull("TAXDECLARATIONS", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYMEMBER_COPYCONTACTINFO
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYMEMBER_COPYCONTACTINFO", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYBUSINESS_JOBTITLE
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYBUSINESS_JOBTITLE", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYBUSINESS_JOBCATEGORYCODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYBUSINESS_JOBCATEGORYCODEID", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYBUSINESS_CAREERLEVELCODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYBUSINESS_CAREERLEVELCODEID", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYBUSINESS_ADDRESS_INFOSOURCECODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYBUSINESS_ADDRESS_INFOSOURCECODEID", oVal)

                ' get the value of the primary field
                oVal = .TITLE2CODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("TITLE2CODEID", oVal)

                ' get the value of the primary field
                oVal = .SUFFIX2CODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("SUFFIX2CODEID", oVal)

                ' get the value of the primary field
                oVal = .SPOUSE_TITLE2CODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("SPOUSE_TITLE2CODEID", oVal)

                ' get the value of the primary field
                oVal = .SPOUSE_SUFFIX2CODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("SPOUSE_SUFFIX2CODEID", oVal)

                ' get the value of the primary field
                oVal = .SOLICITCODES
                ' make sure we have a valid value
                If ((oVal IsNot Nothing) AndAlso (oVal IsNot DBNull.Value)) Then
                    ' loop through the items
                    oSubItemList = New List(Of XmlTypes.DataForms.DataFormItem)
                    ' Solicit codes are the last collection field. As with the others, a Nothing
                    ' or DBNull.Value property skips the loop and is passed through unchanged. An
                    ' empty collection gives a zero-length array. Each element must be a
                    ' SOLICITCODES_DATAITEM.
                    For Each oDataItem As ConstituentBatchRowCommitAddForm3Data.SOLICITCODES_DATAITEM In DirectCast(oVal, System.Collections.IEnumerable)
                        ' get the data form item for each
                        oSubItem = oDataItem.BuildDataFormItemForSave()
                        ' add it to the list
                        oSubItemList.Add(oSubItem)
                    Next
                    ' reset the val to the array of values
                    oVal = oSubItemList.ToArray()
                End If
                ' set the value on the item
                oItem.SetValueIfNotNull("SOLICITCODES", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYBUSINESS_JOBDIVISION
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYBUSINESS_JOBDIVISION", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYBUSINESS_JOBDEPARTMENT
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYBUSINESS_JOBDEPARTMENT", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYBUSINESS_JOBSCHEDULECODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYBUSINESS_JOBSCHEDULECODEID", oVal)

                ' get the value of the primary field
                oVal = .SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST
                ' set the value on the item
                oItem.SetValueIfNotNull("SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST", oVal)

                ' get the value of the primary field
                oVal = .SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST
                ' set the value on the item
                oItem.SetValueIfNotNull("SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST", oVal)

                ' get the value of the primary field
                oVal = .ETHNICITYCODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("ETHNICITYCODEID", oVal)

                ' get the value of the primary field
                oVal = .RELIGIONCODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("RELIGIONCODEID", oVal)

                ' get the value of the primary field
                oVal = .TARGETCODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("TARGETCODEID", oVal)

                ' get the value of the primary field
                oVal = .INCOMECODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("INCOMECODEID", oVal)

                ' get the value of the primary field
                oVal = .BIRTHPLACE
                ' set the value on the item
                oItem.SetValueIfNotNull("BIRTHPLACE", oVal)

                ' get the value of the primary field
                oVal = .BATCHROWID
                ' set the value on the item
                oItem.SetValueIfNotNull("BATCHROWID", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYBUSINESS_PRIMARYRECOGNITIONTYPECODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYBUSINESS_PRIMARYRECOGNITIONTYPECODEID", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYBUSINESS_RECIPROCALRECOGNITIONTYPECODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYBUSINESS_RECIPROCALRECOGNITIONTYPECODEID", oVal)

                ' get the value of the primary field
                oVal = .EMAILADDRESS_STARTDATE
                ' set the value on the item
                oItem.SetValueIfNotNull("EMAILADDRESS_STARTDATE", oVal)

                ' get the value of the primary field
                oVal = .SPOUSE_EMAILADDRESS_STARTDATE
                ' set the value on the item
                oItem.SetValueIfNotNull("SPOUSE_EMAILADDRESS_STARTDATE", oVal)

                ' get the value of the primary field
                oVal = .PRIMARYBUSINESS_EMAILADDRESS_STARTDATE
                ' set the value on the item
                oItem.SetValueIfNotNull("PRIMARYBUSINESS_EMAILADDRESS_STARTDATE", oVal)

                ' get the value of the primary field
                oVal = .ADDRESS_HISTORICALSTARTDATE
                ' set the value on the item
                oItem.SetValueIfNotNull("ADDRESS_HISTORICALSTARTDATE", oVal)

                ' get the value of the primary field
                oVal = .SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS
                ' set the value on the item
                oItem.SetValueIfNotNull("SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS", oVal)

                ' get the value of the primary field
                oVal = .SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR
                ' set the value on the item
                oItem.SetValueIfNotNull("SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR", oVal)

                ' get the value of the primary field
                oVal = .SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
                ' set the value on the item
                oItem.SetValueIfNotNull("SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", oVal)

                ' get the value of the primary field
                oVal = .SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR
                ' set the value on the item
                oItem.SetValueIfNotNull("SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR", oVal)

                ' get the value of the primary field
                oVal = .SPOUSE_PRIMARYRECOGNITIONTYPECODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("SPOUSE_PRIMARYRECOGNITIONTYPECODEID", oVal)

                ' get the value of the primary field
                oVal = .SPOUSE_RECIPROCALRECOGNITIONTYPECODEID
                ' set the value on the item
                oItem.SetValueIfNotNull("SPOUSE_RECIPROCALRECOGNITIONTYPECODEID", oVal)
            End With

            ' return the item
            Return oItem

        End Function

    End Class
End Namespace
