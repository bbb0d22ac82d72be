' Holds the values of an address edit form and converts them to and from the DataFormItem
' exchanged with the web API. Loading goes through SetValues, which the constructors and
' SetValuesFromDataFormItem reach. It copies each field found in the item onto a typed property
' and turns nested collection values into arrays of the three nested item classes. Saving goes the
' other way through ToDataFormItem, which builds a fresh DataFormItem from a subset of those
' properties. Load and save are not symmetric: the NCOA fields, the household flags, ORIGINCODE
' and the three arrays, among others, are read in but never written out.
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.Address
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentDataReviewAddressEditDataFormData
        Inherits EditFormData

#Region "Structure"

        ''' <summary>
        ''' Origin of the address record. SetValues fills ORIGINCODE by casting an integer to this
        ''' enum, so "1" or 1 becomes Web_Forms. An integer other than 0 or 1 is still stored, as an
        ''' undefined member, rather than rejected.
        ''' </summary>
        Public Enum ORIGINCODEVALUES
            User = 0
            Web_Forms = 1
        End Enum

        ''' <summary>
        ''' Creates an empty instance. Every reference-typed or nullable property and every array
        ''' field stays Nothing until the caller assigns it, and ORIGINCODE starts at User, the
        ''' enum's zero.
        ''' </summary>
        Public Sub New(
        )
            ' Casting Nothing to String selects the base constructor that takes a record ID
            ' string, so the instance carries no record ID.
            MyBase.New(CType(Nothing, String))
        End Sub

        ''' <summary>
        ''' Builds the instance from a load round trip. The record ID comes from the request, and
        ''' fields are filled only when the reply carries a DataFormItem. A reply of Nothing, or one
        ''' without an item, yields an instance with just the ID set.
        ''' </summary>
        Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
            MyBase.New(request.RecordID)
            If ((reply IsNot Nothing) _
                        AndAlso (reply.DataFormItem IsNot Nothing)) Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub

        ''' <summary>
        ''' Wraps an already parsed DataFormItem through the base class's parameterless constructor.
        ''' A Nothing argument leaves every property unset instead of reaching SetValues.
        ''' </summary>
        Public Sub New(ByVal dfi As XmlTypes.DataForms.DataFormItem)
            If (dfi IsNot Nothing) Then
                Me.SetValues(dfi)
            End If
        End Sub

        ''' <summary>
        ''' Takes the form item as an XML string and hands it to the String overload of
        ''' SetValuesFromDataFormItem. The DataFormItem overload declared in this class goes
        ''' straight to SetValues.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        ''' <summary>
        ''' Returns the SpecId of ConstituentDataReviewAddressEditDataForm, so every instance
        ''' reports the same form ID whatever its contents.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
            Get
                Return ConstituentDataReviewAddressEditDataForm.SpecId
            End Get
        End Property

        ''' <summary>
        ''' Produces the item used for saving. Each call builds a fresh DataFormItem from the
        ''' current property values rather than reusing an earlier one.
        ''' </summary>
        Public Overrides Function ToDataFormItem(
                        ) As XmlTypes.DataForms.DataFormItem
            Return BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' Copies each recognised field from the item onto this instance. Scalar fields use
        ''' TryGetValueForPropertyAssignment and are assigned only when it returns True, so a key
        ''' missing from the item leaves the property as it was. Calling this a second time with a
        ''' smaller item therefore merges into the earlier values rather than clearing them.
        ''' </summary>
        Friend Sub SetValues(
                        ByVal dfi As XmlTypes.DataForms.DataFormItem
        )

            Dim boolValue As Boolean
            Dim dtValue As Global.System.Nullable(Of Global.System.DateTime)
            Dim dfv As XmlTypes.DataForms.DataFormFieldValue = Nothing
            Dim dbValue As Object = Nothing
            Dim guidValue As Guid
            Dim strValue As String

            strValue = Nothing

            ' Each typed local is reset before its lookup, so the variable passed by reference
            ' starts from a known value and not from the previous field's result.
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ADDRESSTYPECODEID", guidValue) Then
                Me.ADDRESSTYPECODEID = guidValue
            End If

            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESSBLOCK", strValue) Then
                Me.ADDRESSBLOCK = strValue
            End If

            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("CITY", strValue) Then
                Me.CITY = strValue
            End If

            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("STATEID", guidValue) Then
                Me.STATEID = guidValue
            End If

            ' POSTCODE is read from the raw field value. Nothing and DBNull are skipped, leaving
            ' the property unchanged. Any other value is converted to String by CType, so a number
            ' such as 12345 is stored as "12345".
            dbValue = Nothing
            dfv = Nothing
            If dfi.TryGetValue("POSTCODE", dfv) Then
                If dfv IsNot Nothing Then
                    dbValue = dfv.Value
                    If (dbValue IsNot Nothing _
                                AndAlso dbValue IsNot System.DBNull.Value) Then
                        If TypeOf dbValue Is String Then
                            Me.POSTCODE = CType(dbValue, String)
                        Else
                            Me.POSTCODE = CType(dbValue, String)
                        End If
                    End If
                End If
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("COUNTRYID", guidValue) Then
                Me.COUNTRYID = guidValue
            End If

            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("CART", strValue) Then
                Me.CART = strValue
            End If

            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("DPC", strValue) Then
                Me.DPC = strValue
            End If

            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("LOT", strValue) Then
                Me.LOT = strValue
            End If

            ' STARTDATE and ENDDATE hold MonthDay values. A string is parsed by
            ' DataListStringValueToMonthDay, while any other non-null object is assigned as is and
            ' converted to MonthDay at run time by late binding.
            dbValue = Nothing
            dfv = Nothing
            If dfi.TryGetValue("STARTDATE", dfv) Then
                If dfv IsNot Nothing Then
                    dbValue = dfv.Value
                    If (dbValue IsNot Nothing _
                                AndAlso dbValue IsNot System.DBNull.Value) Then
                        If TypeOf dbValue Is String Then
                            Me.STARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(dbValue, String))
                        Else
                            Me.STARTDATE = dbValue
                        End If
                    End If
                End If
            End If

            dbValue = Nothing
            dfv = Nothing
            If dfi.TryGetValue("ENDDATE", dfv) Then
                If dfv IsNot Nothing Then
                    dbValue = dfv.Value
                    If (dbValue IsNot Nothing _
                                AndAlso dbValue IsNot System.DBNull.Value) Then
                        If TypeOf dbValue Is String Then
                            Me.ENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(dbValue, String))
                        Else
                            Me.ENDDATE = dbValue
                        End If
                    End If
                End If
            End If

            ' boolValue is a non-nullable Boolean, so assigning Nothing resets it to False. The
            ' nullable property still receives a value only when the lookup succeeds, and
            ' otherwise stays Nothing on a fresh instance.
            boolValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARY", boolValue) Then
                Me.PRIMARY = boolValue
            End If

            boolValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("DONOTMAIL", boolValue) Then
                Me.DONOTMAIL = boolValue
            End If

            boolValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("OMITFROMVALIDATION", boolValue) Then
                Me.OMITFROMVALIDATION = boolValue
            End If

            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("COUNTYCODEID", guidValue) Then
                Me.COUNTYCODEID = guidValue
            End If

            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("CONGRESSIONALDISTRICTCODEID", guidValue) Then
                Me.CONGRESSIONALDISTRICTCODEID = guidValue
            End If

            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("STATEHOUSEDISTRICTCODEID", guidValue) Then
                Me.STATEHOUSEDISTRICTCODEID = guidValue
            End If

            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("STATESENATEDISTRICTCODEID", guidValue) Then
                Me.STATESENATEDISTRICTCODEID = guidValue
            End If

            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("LOCALPRECINCTCODEID", guidValue) Then
                Me.LOCALPRECINCTCODEID = guidValue
            End If

            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("INFOSOURCECODEID", guidValue) Then
                Me.INFOSOURCECODEID = guidValue
            End If

            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("REGIONCODEID", guidValue) Then
                Me.REGIONCODEID = guidValue
            End If

            ' Full date-time fields are looked up directly into the Nullable(Of DateTime) local.
            ' They need no string-parsing branch like the month-day and fuzzy-date fields.
            If dfi.TryGetValueForPropertyAssignment("LASTVALIDATIONATTEMPTDATE", dtValue) Then
                Me.LASTVALIDATIONATTEMPTDATE = dtValue
            End If

            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("VALIDATIONMESSAGE", strValue) Then
                Me.VALIDATIONMESSAGE = strValue
            End If

            dbValue = Nothing
            dfv = Nothing
            ' CERTIFICATIONDATA may arrive as text or as a number. Text goes through
            ' DataListStringValueToInt, and other values are converted to the Nullable(Of Int32)
            ' property at run time.
            If dfi.TryGetValue("CERTIFICATIONDATA", dfv) Then
                If dfv IsNot Nothing Then
                    dbValue = dfv.Value
                    If (dbValue IsNot Nothing _
                                AndAlso dbValue IsNot System.DBNull.Value) Then
                        If TypeOf dbValue Is String Then
                            Me.CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CType(dbValue, String))
                        Else
                            Me.CERTIFICATIONDATA = dbValue
                        End If
                    End If
                End If
            End If

            If dfi.TryGetValueForPropertyAssignment("NCOALASTSUBMITDATE", dtValue) Then
                Me.NCOALASTSUBMITDATE = dtValue
            End If

            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("NCOARETURN", strValue) Then
                Me.NCOARETURN = strValue
            End If

            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("NCOAFOOTNOTE", strValue) Then
                Me.NCOAFOOTNOTE = strValue
            End If

            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("NCOADPVFOOTNOTE", strValue) Then
                Me.NCOADPVFOOTNOTE = strValue
            End If

            dbValue = Nothing
            dfv = Nothing
            ' The move date is a FuzzyDate, so a string form is parsed with
            ' DataListStringValueToFuzzyDate and a non-string value is assigned directly.
            If dfi.TryGetValue("NCOAMOVEDATE", dfv) Then
                If dfv IsNot Nothing Then
                    dbValue = dfv.Value
                    If (dbValue IsNot Nothing _
                                AndAlso dbValue IsNot System.DBNull.Value) Then
                        If TypeOf dbValue Is String Then
                            Me.NCOAMOVEDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(dbValue, String))
                        Else
                            Me.NCOAMOVEDATE = dbValue
                        End If
                    End If
                End If
            End If

            boolValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("NCOADMASUPPRESSION", boolValue) Then
                Me.NCOADMASUPPRESSION = boolValue
            End If

            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("NCOAMAILGRADE", strValue) Then
                Me.NCOAMAILGRADE = strValue
            End If

            dbValue = Nothing
            dfv = Nothing
            ' A collection field holds a nested value whose Items are walked. Each child
            ' DataFormItem becomes a ZIPLOOKUPCOUNTRIES_DATAITEM filled by its own SetValues, and
            ' the results are stored as an array in arrival order. Items of Nothing leaves the
            ' field untouched, while an empty Items produces an empty array.
            If dfi.TryGetValue("ZIPLOOKUPCOUNTRIES", dfv) Then
                If (dfv IsNot Nothing) Then
                    dbValue = dfv.Value
                    If (dbValue IsNot Nothing) Then
                        If dbValue IsNot System.DBNull.Value Then
                            ' Items is resolved by late binding, so the value must expose an Items
                            ' member. Each element it yields is cast to DataFormItem by the For
                            ' Each, and an element of another type raises an InvalidCastException.
                            dbValue = dbValue.Items
                            If dbValue IsNot Nothing Then
                                Dim lst As New List(Of ZIPLOOKUPCOUNTRIES_DATAITEM)
                                For Each item As XmlTypes.DataForms.DataFormItem In dbValue
                                    Dim dataItem As New ZIPLOOKUPCOUNTRIES_DATAITEM()
                                    dataItem.SetValues(item)
                                    lst.Add(dataItem)
                                Next item
                                dbValue = lst.ToArray()
                                ' The new array replaces any earlier array outright; entries from
                                ' a previous load are not merged in.
                                Me.ZIPLOOKUPCOUNTRIES = CType(dbValue, ZIPLOOKUPCOUNTRIES_DATAITEM())
                            End If
                        End If
                    End If
                End If
            End If

            dbValue = Nothing
            dfv = Nothing
            ' Same conversion as the zip lookup list, producing one VALIDATIONCOUNTRIES_DATAITEM
            ' per child item, each with a country ID and a BROWSABLE flag.
            If dfi.TryGetValue("VALIDATIONCOUNTRIES", dfv) Then
                If (dfv IsNot Nothing) Then
                    dbValue = dfv.Value
                    If (dbValue IsNot Nothing) Then
                        If dbValue IsNot System.DBNull.Value Then
                            dbValue = dbValue.Items
                            If dbValue IsNot Nothing Then
                                Dim lst As New List(Of VALIDATIONCOUNTRIES_DATAITEM)
                                For Each item As XmlTypes.DataForms.DataFormItem In dbValue
                                    Dim dataItem As New VALIDATIONCOUNTRIES_DATAITEM()
                                    dataItem.SetValues(item)
                                    lst.Add(dataItem)
                                Next item
                                dbValue = lst.ToArray()
                                Me.VALIDATIONCOUNTRIES = CType(dbValue, VALIDATIONCOUNTRIES_DATAITEM())
                            End If
                        End If
                    End If
                End If
            End If

            boolValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("UPDATECONTACTS", boolValue) Then
                Me.UPDATECONTACTS = boolValue
            End If

            boolValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("HASCONTACTS", boolValue) Then
                Me.HASCONTACTS = boolValue
            End If

            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("DONOTMAILREASONCODEID", guidValue) Then
                Me.DONOTMAILREASONCODEID = guidValue
            End If

            boolValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ISHOUSEHOLD", boolValue) Then
                Me.ISHOUSEHOLD = boolValue
            End If

            boolValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ISHOUSEHOLDMEMBER", boolValue) Then
                Me.ISHOUSEHOLDMEMBER = boolValue
            End If

            boolValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGHOUSEHOLDADDRESSES", boolValue) Then
                Me.UPDATEMATCHINGHOUSEHOLDADDRESSES = boolValue
            End If

            dbValue = Nothing
            dfv = Nothing
            ' Household members are converted the same way, one MATCHINGHOUSEHOLDMEMBERS_DATAITEM
            ' per child item, keeping the order the items arrive in.
            If dfi.TryGetValue("MATCHINGHOUSEHOLDMEMBERS", dfv) Then
                If (dfv IsNot Nothing) Then
                    dbValue = dfv.Value
                    If (dbValue IsNot Nothing) Then
                        If dbValue IsNot System.DBNull.Value Then
                            dbValue = dbValue.Items
                            If dbValue IsNot Nothing Then
                                Dim lst As New List(Of MATCHINGHOUSEHOLDMEMBERS_DATAITEM)
                                For Each item As XmlTypes.DataForms.DataFormItem In dbValue
                                    Dim dataItem As New MATCHINGHOUSEHOLDMEMBERS_DATAITEM()
                                    dataItem.SetValues(item)
                                    lst.Add(dataItem)
                                Next item
                                dbValue = lst.ToArray()
                                Me.MATCHINGHOUSEHOLDMEMBERS = CType(dbValue, MATCHINGHOUSEHOLDMEMBERS_DATAITEM())
                            End If
                        End If
                    End If
                End If
            End If

            If dfi.TryGetValueForPropertyAssignment("HISTORICALSTARTDATE", dtValue) Then
                Me.HISTORICALSTARTDATE = dtValue
            End If

            If dfi.TryGetValueForPropertyAssignment("HISTORICALENDDATE", dtValue) Then
                Me.HISTORICALENDDATE = dtValue
            End If

            If dfi.TryGetValueForPropertyAssignment("DATEADDED", dtValue) Then
                Me.DATEADDED = dtValue
            End If

            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("INFOSOURCECOMMENTS", strValue) Then
                Me.INFOSOURCECOMMENTS = strValue
            End If

            boolValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ISCONFIDENTIAL", boolValue) Then
                Me.ISCONFIDENTIAL = boolValue
            End If

            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTDATAREVIEWROLLBACKREASONID", guidValue) Then
                Me.CONSTITUENTDATAREVIEWROLLBACKREASONID = guidValue
            End If

            boolValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("FORCEDPRIMARY", boolValue) Then
                Me.FORCEDPRIMARY = boolValue
            End If

            boolValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("CANEDITPRIMARY", boolValue) Then
                Me.CANEDITPRIMARY = boolValue
            End If

            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("INVALIDFIELDS", strValue) Then
                Me.INVALIDFIELDS = strValue
            End If

            dbValue = Nothing
            dfv = Nothing
            ' ORIGINCODE accepts either a string such as "0", parsed with
            ' DataListStringValueToInt, or a boxed number cast to Integer. Either result is then
            ' cast to ORIGINCODEVALUES, so "0" gives User. A missing or DBNull value leaves the
            ' previous origin, which on a new instance is User.
            If dfi.TryGetValue("ORIGINCODE", dfv) Then
                If dfv IsNot Nothing Then
                    dbValue = dfv.Value
                    If (dbValue IsNot Nothing _
                                AndAlso dbValue IsNot System.DBNull.Value) Then
                        If TypeOf dbValue Is String Then
                            Me.ORIGINCODE = CType(DataListUtility.DataListStringValueToInt(CType(dbValue, String)), Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address.ConstituentDataReviewAddressEditDataFormData.ORIGINCODEVALUES)
                        Else
                            Me.ORIGINCODE = CType(CType(dbValue, Integer), Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address.ConstituentDataReviewAddressEditDataFormData.ORIGINCODEVALUES)
                        End If
                    End If
                End If
            End If

        End Sub

        ''' <summary>
        ''' Writes 32 fields under the same keys SetValues reads them from. The NCOA fields,
        ''' HASCONTACTS, ISHOUSEHOLD, ISHOUSEHOLDMEMBER, DATEADDED, FORCEDPRIMARY, CANEDITPRIMARY,
        ''' INVALIDFIELDS, ORIGINCODE and the three arrays are not written, so changing them has no
        ''' effect on the saved item. A new field must be added both here and in SetValues to make
        ''' the round trip.
        ''' </summary>
        Private Function BuildDataFormItemForSave(
                        ) As XmlTypes.DataForms.DataFormItem

            Dim result As New XmlTypes.DataForms.DataFormItem()

            ' value is typed Object so that nullable structures, strings and the converted dates
            ' can all pass through the same SetValueIfNotNull call.
            Dim value As Object = Nothing

            value = Me.ADDRESSTYPECODEID
            result.SetValueIfNotNull("ADDRESSTYPECODEID", value)

            value = Me.ADDRESSBLOCK
            result.SetValueIfNotNull("ADDRESSBLOCK", value)

            value = Me.CITY
            result.SetValueIfNotNull("CITY", value)

            value = Me.STATEID
            result.SetValueIfNotNull("STATEID", value)

            value = Me.POSTCODE
            result.SetValueIfNotNull("POSTCODE", value)

            value = Me.COUNTRYID
            result.SetValueIfNotNull("COUNTRYID", value)

            value = Me.CART
            result.SetValueIfNotNull("CART", value)

            value = Me.DPC
            result.SetValueIfNotNull("DPC", value)

            value = Me.LOT
            result.SetValueIfNotNull("LOT", value)

            ' The month-day values leave as strings produced by ToStorageString. On load, a string
            ' value is the case handled by DataListStringValueToMonthDay.
            value = Me.STARTDATE.ToStorageString
            result.SetValueIfNotNull("STARTDATE", value)

            value = Me.ENDDATE.ToStorageString()
            result.SetValueIfNotNull("ENDDATE", value)

            value = Me.PRIMARY
            result.SetValueIfNotNull("PRIMARY", value)

            value = Me.DONOTMAIL
            result.SetValueIfNotNull("DONOTMAIL", value)

            value = Me.OMITFROMVALIDATION
            result.SetValueIfNotNull("OMITFROMVALIDATION", value)

            value = Me.COUNTYCODEID
            result.SetValueIfNotNull("COUNTYCODEID", value)

            value = Me.CONGRESSIONALDISTRICTCODEID
            result.SetValueIfNotNull("CONGRESSIONALDISTRICTCODEID", value)

            value = Me.STATEHOUSEDISTRICTCODEID
            result.SetValueIfNotNull("STATEHOUSEDISTRICTCODEID", value)

            value = Me.STATESENATEDISTRICTCODEID
            result.SetValueIfNotNull("STATESENATEDISTRICTCODEID", value)

            value = Me.LOCALPRECINCTCODEID
            result.SetValueIfNotNull("LOCALPRECINCTCODEID", value)

            value = Me.INFOSOURCECODEID
            result.SetValueIfNotNull("INFOSOURCECODEID", value)

            value = Me.REGIONCODEID
            result.SetValueIfNotNull("REGIONCODEID", value)

            value = Me.LASTVALIDATIONATTEMPTDATE
            result.SetValueIfNotNull("LASTVALIDATIONATTEMPTDATE", value)

            value = Me.VALIDATIONMESSAGE
            result.SetValueIfNotNull("VALIDATIONMESSAGE", value)

            value = Me.CERTIFICATIONDATA
            result.SetValueIfNotNull("CERTIFICATIONDATA", value)

            value = Me.UPDATECONTACTS
            result.SetValueIfNotNull("UPDATECONTACTS", value)

            value = Me.DONOTMAILREASONCODEID
            result.SetValueIfNotNull("DONOTMAILREASONCODEID", value)

            value = Me.UPDATEMATCHINGHOUSEHOLDADDRESSES
            result.SetValueIfNotNull("UPDATEMATCHINGHOUSEHOLDADDRESSES", value)

            value = Me.HISTORICALSTARTDATE
            result.SetValueIfNotNull("HISTORICALSTARTDATE", value)

            value = Me.HISTORICALENDDATE
            result.SetValueIfNotNull("HISTORICALENDDATE", value)

            value = Me.INFOSOURCECOMMENTS
            result.SetValueIfNotNull("INFOSOURCECOMMENTS", value)

            value = Me.ISCONFIDENTIAL
            result.SetValueIfNotNull("ISCONFIDENTIAL", value)

            value = Me.CONSTITUENTDATAREVIEWROLLBACKREASONID
            result.SetValueIfNotNull("CONSTITUENTDATAREVIEWROLLBACKREASONID", value)

            Return result

        End Function

        ''' <summary>
        ''' Reloads from an item by running SetValues, so the same merge rule applies: keys absent
        ''' from dataFormItem keep their current values.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(
                        ByVal dataFormItem As XmlTypes.DataForms.DataFormItem
        )
            Me.SetValues(dataFormItem)
        End Sub

#End Region


#Region "Member Structure"

        ''' <summary>
        ''' One entry of the ZIPLOOKUPCOUNTRIES array, pairing a country ID with a country name,
        ''' filled from a child item during the outer SetValues.
        ''' </summary>
        Public NotInheritable Class ZIPLOOKUPCOUNTRIES_DATAITEM

            ''' <summary>
            ''' Reads its two keys with the same assign-on-success rule as the outer SetValues, so a
            ''' child item missing COUNTRYNAME leaves that property Nothing.
            ''' </summary>
            Friend Sub SetValues(
                            ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            )

                Dim strValue As String
                Dim dtValue As Global.System.Nullable(Of Global.System.DateTime)
                Dim guidValue As Global.System.Guid
                Dim dfv As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim dbValue As Object = Nothing

                guidValue = Global.System.Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("COUNTRYID", guidValue) Then
                    Me.COUNTRYID = guidValue
                End If

                strValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("COUNTRYNAME", strValue) Then
                    Me.COUNTRYNAME = strValue
                End If

            End Sub

            ''' <summary>
            ''' Turns the entry back into its own DataFormItem, using the same two keys that
            ''' SetValues reads.
            ''' </summary>
            Friend Function BuildDataFormItemForSave(
                            ) As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

                Dim result As New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()

                Dim value As Object = Nothing
                value = Me.COUNTRYID
                result.SetValueIfNotNull("COUNTRYID", value)

                value = Me.COUNTRYNAME
                result.SetValueIfNotNull("COUNTRYNAME", value)

                Return result

            End Function

            Public Property COUNTRYID As Nullable(Of Guid)
            Public Property COUNTRYNAME As String
        End Class

        ''' <summary>
        ''' One entry of the VALIDATIONCOUNTRIES array: a country ID with a nullable BROWSABLE flag.
        ''' </summary>
        Public NotInheritable Class VALIDATIONCOUNTRIES_DATAITEM

            Friend Sub SetValues(
                            ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            )

                Dim boolValue As Boolean
                Dim dtValue As Global.System.Nullable(Of Global.System.DateTime)
                Dim guidValue As Global.System.Guid
                Dim dfv As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim dbValue As Object = Nothing

                guidValue = Global.System.Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("COUNTRYID", guidValue) Then
                    Me.COUNTRYID = guidValue
                End If

                ' BROWSABLE goes through a non-nullable Boolean local but is stored in a nullable
                ' property. It stays Nothing when the key is absent and holds True or False
                ' otherwise.
                boolValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("BROWSABLE", boolValue) Then
                    Me.BROWSABLE = boolValue
                End If

            End Sub

            ''' <summary>
            ''' Serialises the entry with the same two keys it reads, in the same order.
            ''' </summary>
            Friend Function BuildDataFormItemForSave(
                            ) As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

                Dim result As New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()

                Dim value As Object = Nothing
                value = Me.COUNTRYID
                result.SetValueIfNotNull("COUNTRYID", value)

                value = Me.BROWSABLE
                result.SetValueIfNotNull("BROWSABLE", value)

                Return result

            End Function

            Public Property COUNTRYID As Nullable(Of Guid)
            Public Property BROWSABLE As Nullable(Of Boolean)
        End Class

        ''' <summary>
        ''' One entry of the MATCHINGHOUSEHOLDMEMBERS array, holding a constituent ID, a name and a
        ''' relationship text taken from one child item.
        ''' </summary>
        Public NotInheritable Class MATCHINGHOUSEHOLDMEMBERS_DATAITEM

            Friend Sub SetValues(
                            ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            )

                Dim strValue As String
                Dim dtValue As Global.System.Nullable(Of Global.System.DateTime)
                Dim guidValue As Global.System.Guid
                Dim dfv As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim dbValue As Object = Nothing

                ' Each of the three keys is optional. A missing key leaves its property Nothing on
                ' this freshly created entry.
                guidValue = Global.System.Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", guidValue) Then
                    Me.CONSTITUENTID = guidValue
                End If

                strValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("NAME", strValue) Then
                    Me.NAME = strValue
                End If

                strValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTOPRIMARY", strValue) Then
                    Me.RELATIONSHIPTOPRIMARY = strValue
                End If

            End Sub

            ''' <summary>
            ''' Writes the three values back under the keys they were read from.
            ''' </summary>
            Friend Function BuildDataFormItemForSave(
                            ) As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

                Dim result As New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()

                Dim value As Object = Nothing
                value = Me.CONSTITUENTID
                result.SetValueIfNotNull("CONSTITUENTID", value)

                value = Me.NAME
                result.SetValueIfNotNull("NAME", value)

                value = Me.RELATIONSHIPTOPRIMARY
                result.SetValueIfNotNull("RELATIONSHIPTOPRIMARY", value)

                Return result

            End Function

            Public Property CONSTITUENTID As Nullable(Of Guid)
            Public Property NAME As String
            Public Property RELATIONSHIPTOPRIMARY As String
        End Class

#End Region


#Region "Member Properties"
        ''' <summary>
        ''' Scalar form fields. The ID fields are nullable Guids, so an ID that was never loaded or
        ''' set stays Nothing.
        ''' </summary>
        Public Overloads Property ADDRESSTYPECODEID As Global.System.Nullable(Of Global.System.Guid)
        Public Overloads Property ADDRESSBLOCK As String
        Public Overloads Property CITY As String
        Public Overloads Property STATEID As Global.System.Nullable(Of Global.System.Guid)
        Public Overloads Property POSTCODE As String
        Public Overloads Property COUNTRYID As Global.System.Nullable(Of Global.System.Guid)
        Public Overloads Property CART As String
        Public Overloads Property DPC As String
        Public Overloads Property LOT As String
        ''' <summary>
        ''' STARTDATE and ENDDATE are MonthDay values: parsed with DataListStringValueToMonthDay on
        ''' load and turned into text with ToStorageString on save.
        ''' </summary>
        Public Overloads Property STARTDATE As Global.Eltelix.DorveTec.MonthDay
        Public Overloads Property ENDDATE As Global.Eltelix.DorveTec.MonthDay
        Public Overloads Property PRIMARY As Global.System.Nullable(Of Global.System.Boolean)
        Public Overloads Property DONOTMAIL As Global.System.Nullable(Of Global.System.Boolean)
        Public Overloads Property OMITFROMVALIDATION As Global.System.Nullable(Of Global.System.Boolean)
        Public Overloads Property COUNTYCODEID As Global.System.Nullable(Of Global.System.Guid)
        Public Overloads Property CONGRESSIONALDISTRICTCODEID As Global.System.Nullable(Of Global.System.Guid)
        Public Overloads Property STATEHOUSEDISTRICTCODEID As Global.System.Nullable(Of Global.System.Guid)
        Public Overloads Property STATESENATEDISTRICTCODEID As Global.System.Nullable(Of Global.System.Guid)
        Public Overloads Property LOCALPRECINCTCODEID As Global.System.Nullable(Of Global.System.Guid)
        Public Overloads Property INFOSOURCECODEID As Global.System.Nullable(Of Global.System.Guid)
        Public Overloads Property REGIONCODEID As Global.System.Nullable(Of Global.System.Guid)
        Public Overloads Property LASTVALIDATIONATTEMPTDATE As Global.System.Nullable(Of Global.System.DateTime)
        Public Overloads Property VALIDATIONMESSAGE As String
        Public Overloads Property CERTIFICATIONDATA As Global.System.Nullable(Of Global.System.Int32)
        ''' <summary>
        ''' The NCOA values are filled by SetValues but are not part of the saved item.
        ''' </summary>
        Public Overloads Property NCOALASTSUBMITDATE As Global.System.Nullable(Of Global.System.DateTime)
        Public Overloads Property NCOARETURN As String
        Public Overloads Property NCOAFOOTNOTE As String
        Public Overloads Property NCOADPVFOOTNOTE As String
        ''' <summary>
        ''' NCOAMOVEDATE is a FuzzyDate, filled through DataListStringValueToFuzzyDate when the item
        ''' holds text.
        ''' </summary>
        Public Overloads Property NCOAMOVEDATE As Global.Eltelix.DorveTec.FuzzyDate
        Public Overloads Property NCOADMASUPPRESSION As Global.System.Nullable(Of Global.System.Boolean)
        Public Overloads Property NCOAMAILGRADE As String
        ''' <summary>
        ''' The collection members are public fields, not properties. Each is replaced by a new
        ''' array whenever SetValues finds its key with non-null Items.
        ''' </summary>
        Public ZIPLOOKUPCOUNTRIES As ZIPLOOKUPCOUNTRIES_DATAITEM()
        Public VALIDATIONCOUNTRIES As VALIDATIONCOUNTRIES_DATAITEM()
        Public Overloads Property UPDATECONTACTS As Global.System.Nullable(Of Global.System.Boolean)
        Public Overloads Property HASCONTACTS As Global.System.Nullable(Of Global.System.Boolean)
        Public Overloads Property DONOTMAILREASONCODEID As Global.System.Nullable(Of Global.System.Guid)
        Public Overloads Property ISHOUSEHOLD As Global.System.Nullable(Of Global.System.Boolean)
        Public Overloads Property ISHOUSEHOLDMEMBER As Global.System.Nullable(Of Global.System.Boolean)
        Public Overloads Property UPDATEMATCHINGHOUSEHOLDADDRESSES As Global.System.Nullable(Of Global.System.Boolean)
        Public MATCHINGHOUSEHOLDMEMBERS As MATCHINGHOUSEHOLDMEMBERS_DATAITEM()
        Public Overloads Property HISTORICALSTARTDATE As Global.System.Nullable(Of Global.System.DateTime)
        Public Overloads Property HISTORICALENDDATE As Global.System.Nullable(Of Global.System.DateTime)
        Public Overloads Property DATEADDED As Global.System.Nullable(Of Global.System.DateTime)
        Public Overloads Property INFOSOURCECOMMENTS As String
        Public Overloads Property ISCONFIDENTIAL As Global.System.Nullable(Of Global.System.Boolean)
        Public Overloads Property CONSTITUENTDATAREVIEWROLLBACKREASONID As Global.System.Nullable(Of Global.System.Guid)
        Public Overloads Property FORCEDPRIMARY As Global.System.Nullable(Of Global.System.Boolean)
        Public Overloads Property CANEDITPRIMARY As Global.System.Nullable(Of Global.System.Boolean)
        Public Overloads Property INVALIDFIELDS As String
        ''' <summary>
        ''' ORIGINCODE is a non-nullable enum, so it reads User (0) until SetValues finds an origin
        ''' value.
        ''' </summary>
        Public Overloads Property ORIGINCODE As ORIGINCODEVALUES

#End Region

    End Class

End Namespace
