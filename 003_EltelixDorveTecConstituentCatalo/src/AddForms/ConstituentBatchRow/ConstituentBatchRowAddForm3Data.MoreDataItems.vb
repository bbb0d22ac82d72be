' Holds the row classes for four list tables of the constituent batch-row add form: educational
' involvement, alternate lookup IDs, tax declarations and solicit codes. Each row class works in
' two directions: SetValues reads named fields out of a DataFormItem into typed properties, and
' BuildDataFormItemForSave writes those properties back into a new DataFormItem under the same
' names. Most GUID and string fields are read through TryGetValueForPropertyAssignment. Fuzzy
' dates and the sequence number are read from the raw field value and may arrive as strings, which
' DataListUtility converts. Option-set fields are read as bytes and cast to enums nested in the
' tax declaration row.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.CodeDom.Compiler

Namespace AddForms.ConstituentBatchRow

    Partial Public NotInheritable Class ConstituentBatchRowAddForm3Data
        Inherits Eltelix.DorveTec.WebAPI.AddFormData

#Region "LISTTABLES"

#Region "EDUCATIONALINVOLVEMENT_LISTTABLE"

#Region "EDUCATIONALINVOLVEMENT_DATAITEM Class Definition"

        ''' <summary>
        ''' Defines a single record for the EDUCATIONALINVOLVEMENT list table.
        ''' </summary>
        Public NotInheritable Class EDUCATIONALINVOLVEMENT_DATAITEM


            ''' <summary>
            ''' Get or sets the value of this field.
            ''' </summary>
            Public Property ID As System.Nullable(Of System.Guid)

            ''' <summary>
            ''' Get or sets the value of this field.
            ''' </summary>
            Public Property EDUCATIONALINVOLVEMENTTYPECODEID As System.Nullable(Of System.Guid)

            ''' <summary>
            ''' Get or sets the value of this field.
            ''' </summary>
            Public Property EDUCATIONALINVOLVEMENTNAMEID As System.Nullable(Of System.Guid)

            ''' <summary>
            ''' Get or sets the value of this field.
            ''' </summary>
            Public Property DATEFROM As FuzzyDate

            ''' <summary>
            ''' Get or sets the value of this field.
            ''' </summary>
            Public Property DATETO As FuzzyDate

            ''' <summary>
            ''' Get or sets the value of this field.
            ''' </summary>
            Public Property EDUCATIONALINSTITUTIONID As System.Nullable(Of System.Guid)

            ''' <summary>
            ''' Get or sets the value of this field.
            ''' </summary>
            Public Property COMMENT As String

            ''' <summary>
            ''' Get or sets the value of this field.
            ''' </summary>
            Public Property EDUCATIONALINVOLVEMENTAWARDCODEID As System.Nullable(Of System.Guid)

            ''' <summary>
            ''' Get or sets the value of this field.
            ''' </summary>
            Public Property EDUCATIONALPROGRAMCODEID As System.Nullable(Of System.Guid)

            ''' <summary>
            ''' Get or sets the value of this field.
            ''' </summary>
            Public Property EDUCATIONALCOLLEGECODEID As System.Nullable(Of System.Guid)

            ''' <summary>
            ''' Get or sets the value of this field.
            ''' </summary>
            Public Property EDUCATIONALDIVISIONCODEID As System.Nullable(Of System.Guid)

            ''' <summary>
            ''' Get or sets the value of this field.
            ''' </summary>
            Public Property EDUCATIONALDEPARTMENTCODEID As System.Nullable(Of System.Guid)

            ''' <summary>
            ''' Get or sets the value of this field.
            ''' </summary>
            Public Property EDUCATIONALSUBDEPARTMENTCODEID As System.Nullable(Of System.Guid)

            ''' <summary>
            ''' Get or sets the value of this field.
            ''' </summary>
            Public Property ACADEMICCATALOGPROGRAMID As System.Nullable(Of System.Guid)

            ''' <summary>
            ''' Get or sets the value of this field.
            ''' </summary>
            Public Property ACADEMICCATALOGCOLLEGEID As System.Nullable(Of System.Guid)

            ''' <summary>
            ''' Get or sets the value of this field.
            ''' </summary>
            Public Property ACADEMICCATALOGDIVISIONID As System.Nullable(Of System.Guid)

            ''' <summary>
            ''' Get or sets the value of this field.
            ''' </summary>
            Public Property ACADEMICCATALOGDEPARTMENTID As System.Nullable(Of System.Guid)

            ''' <summary>
            ''' Get or sets the value of this field.
            ''' </summary>
            Public Property ACADEMICCATALOGSUBDEPARTMENTID As System.Nullable(Of System.Guid)

            ''' <summary>
            ''' Get or sets the value of this field.
            ''' </summary>
            Public Property POSITION As String


            ''' <summary>
            ''' Copies each field present in dfi into the matching property. A property is assigned
            ''' only when its lookup returns True, so a field that is missing from dfi leaves the
            ''' property's current value unchanged. The local holders are reused from one field to
            ''' the next and are reset before each lookup of their type.
            ''' </summary>
            Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim valuesContainer As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue
                ' itemValue and valuesContainer are used only by the DATEFROM and DATETO blocks.
                ' Those blocks read the raw field value directly instead of going through
                ' TryGetValueForPropertyAssignment.
                Dim itemValue As System.Object = Nothing
                valuesContainer = Nothing

                ' variables for the types we're dealing with
                Dim dataGuidValue As System.Guid
                Dim dataStringValue As String
                dataStringValue = Nothing

                ' initialize these value holders
                dataGuidValue = System.Guid.Empty

                ' ID goes first and is written into the nullable property only on a successful
                ' lookup. A row read from an item without an ID therefore keeps ID as Nothing.
                If dfi.TryGetValueForPropertyAssignment("ID", dataGuidValue) Then
                    Me.ID = dataGuidValue
                End If
                ' Puts the shared GUID holder back to Guid.Empty, so the next lookup does not
                ' start from the GUID read for the previous field.
                dataGuidValue = System.Guid.Empty

                If dfi.TryGetValueForPropertyAssignment("EDUCATIONALINVOLVEMENTTYPECODEID", dataGuidValue) Then
                    Me.EDUCATIONALINVOLVEMENTTYPECODEID = dataGuidValue
                End If
                dataGuidValue = System.Guid.Empty

                If dfi.TryGetValueForPropertyAssignment("EDUCATIONALINVOLVEMENTNAMEID", dataGuidValue) Then
                    Me.EDUCATIONALINVOLVEMENTNAMEID = dataGuidValue
                End If
                ' Both raw-value holders are cleared here, so the DATEFROM check cannot see
                ' anything left over from earlier use.
                itemValue = Nothing
                valuesContainer = Nothing
                Dim dataFuzzyDateValue As FuzzyDate
                ' The DATEFROM value can come back in two forms. If it is a string,
                ' DataListUtility.DataListStringValueToFuzzyDate converts it; any other object is
                ' cast straight to FuzzyDate. If the field is absent, or its container or value is
                ' Nothing or DBNull, DATEFROM keeps what it had.
                If dfi.TryGetValue("DATEFROM", valuesContainer) Then
                    If (Not valuesContainer Is Nothing) Then
                        itemValue = valuesContainer.Value
                        If (Not itemValue Is Nothing AndAlso itemValue IsNot System.DBNull.Value) Then
                            ' The type check decides between the two paths: a text value goes
                            ' through the list-string converter, and a value that is already typed
                            ' skips it. If the value is neither a String nor convertible to
                            ' FuzzyDate, the CType cast below throws.
                            If TypeOf itemValue Is String Then
                                Me.DATEFROM = DataListUtility.DataListStringValueToFuzzyDate(CType(itemValue, System.String))
                            Else
                                Me.DATEFROM = CType(itemValue, FuzzyDate)
                            End If
                        End If
                    End If
                End If
                ' Clears the raw holders again so the DATETO read starts fresh. The steps that
                ' follow are the same as for DATEFROM.
                itemValue = Nothing
                valuesContainer = Nothing
                If dfi.TryGetValue("DATETO", valuesContainer) Then
                    If (Not valuesContainer Is Nothing) Then
                        itemValue = valuesContainer.Value
                        If (Not itemValue Is Nothing AndAlso itemValue IsNot System.DBNull.Value) Then
                            ' The same string-or-typed split is applied to DATETO, using the same
                            ' converter.
                            If TypeOf itemValue Is String Then
                                Me.DATETO = DataListUtility.DataListStringValueToFuzzyDate(CType(itemValue, System.String))
                            Else
                                Me.DATETO = CType(itemValue, FuzzyDate)
                            End If
                        End If
                    End If
                End If
                dataGuidValue = System.Guid.Empty

                If dfi.TryGetValueForPropertyAssignment("EDUCATIONALINSTITUTIONID", dataGuidValue) Then
                    Me.EDUCATIONALINSTITUTIONID = dataGuidValue
                End If
                ' The string holder goes back to Nothing before the COMMENT lookup, so COMMENT
                ' cannot pick up text from an earlier read.
                dataStringValue = Nothing

                ' COMMENT is set only when the lookup succeeds. Whatever string the lookup
                ' returns, which may be Nothing, is assigned as is.
                If dfi.TryGetValueForPropertyAssignment("COMMENT", dataStringValue) Then
                    Me.COMMENT = dataStringValue
                End If
                dataGuidValue = System.Guid.Empty

                If dfi.TryGetValueForPropertyAssignment("EDUCATIONALINVOLVEMENTAWARDCODEID", dataGuidValue) Then
                    Me.EDUCATIONALINVOLVEMENTAWARDCODEID = dataGuidValue
                End If
                dataGuidValue = System.Guid.Empty

                If dfi.TryGetValueForPropertyAssignment("EDUCATIONALPROGRAMCODEID", dataGuidValue) Then
                    Me.EDUCATIONALPROGRAMCODEID = dataGuidValue
                End If
                dataGuidValue = System.Guid.Empty

                If dfi.TryGetValueForPropertyAssignment("EDUCATIONALCOLLEGECODEID", dataGuidValue) Then
                    Me.EDUCATIONALCOLLEGECODEID = dataGuidValue
                End If
                dataGuidValue = System.Guid.Empty

                If dfi.TryGetValueForPropertyAssignment("EDUCATIONALDIVISIONCODEID", dataGuidValue) Then
                    Me.EDUCATIONALDIVISIONCODEID = dataGuidValue
                End If
                dataGuidValue = System.Guid.Empty

                If dfi.TryGetValueForPropertyAssignment("EDUCATIONALDEPARTMENTCODEID", dataGuidValue) Then
                    Me.EDUCATIONALDEPARTMENTCODEID = dataGuidValue
                End If
                dataGuidValue = System.Guid.Empty

                If dfi.TryGetValueForPropertyAssignment("EDUCATIONALSUBDEPARTMENTCODEID", dataGuidValue) Then
                    Me.EDUCATIONALSUBDEPARTMENTCODEID = dataGuidValue
                End If
                ' From here on, the academic catalog IDs follow the same reset-then-lookup pattern
                ' as the educational code IDs above. Each uses its own field name.
                dataGuidValue = System.Guid.Empty

                If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGPROGRAMID", dataGuidValue) Then
                    Me.ACADEMICCATALOGPROGRAMID = dataGuidValue
                End If
                dataGuidValue = System.Guid.Empty

                If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGCOLLEGEID", dataGuidValue) Then
                    Me.ACADEMICCATALOGCOLLEGEID = dataGuidValue
                End If
                dataGuidValue = System.Guid.Empty

                If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGDIVISIONID", dataGuidValue) Then
                    Me.ACADEMICCATALOGDIVISIONID = dataGuidValue
                End If
                dataGuidValue = System.Guid.Empty

                If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGDEPARTMENTID", dataGuidValue) Then
                    Me.ACADEMICCATALOGDEPARTMENTID = dataGuidValue
                End If
                dataGuidValue = System.Guid.Empty

                If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGSUBDEPARTMENTID", dataGuidValue) Then
                    Me.ACADEMICCATALOGSUBDEPARTMENTID = dataGuidValue
                End If
                dataStringValue = Nothing

                ' POSITION is the last string field read. Like COMMENT, it is assigned only on a
                ' successful lookup.
                If dfi.TryGetValueForPropertyAssignment("POSITION", dataStringValue) Then
                    Me.POSITION = dataStringValue
                End If

            End Sub

            ''' <summary>
            ''' Builds a new DataFormItem on every call and makes one SetValueIfNotNull call per
            ''' property, using the same field names that SetValues reads. Because the names match,
            ''' a row saved here and then passed back through SetValues gets its stored fields back.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim newItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim itemValue As System.Object = Nothing

                ' A Nullable(Of Guid) that has no value boxes to Nothing when it is assigned to
                ' the Object holder. That Nothing is what SetValueIfNotNull receives for an unset
                ' ID.
                itemValue = Me.ID
                newItem.SetValueIfNotNull("ID", itemValue)
                itemValue = Me.EDUCATIONALINVOLVEMENTTYPECODEID
                newItem.SetValueIfNotNull("EDUCATIONALINVOLVEMENTTYPECODEID", itemValue)
                itemValue = Me.EDUCATIONALINVOLVEMENTNAMEID
                newItem.SetValueIfNotNull("EDUCATIONALINVOLVEMENTNAMEID", itemValue)
                ' The fuzzy dates are passed as their storage strings, not as FuzzyDate objects.
                ' On the read side, SetValues accepts strings through
                ' DataListStringValueToFuzzyDate, so both sides use the same string form.
                itemValue = Me.DATEFROM.ToStorageString
                newItem.SetValueIfNotNull("DATEFROM", itemValue)
                itemValue = Me.DATETO.ToStorageString
                newItem.SetValueIfNotNull("DATETO", itemValue)
                itemValue = Me.EDUCATIONALINSTITUTIONID
                newItem.SetValueIfNotNull("EDUCATIONALINSTITUTIONID", itemValue)
                ' Strings are passed exactly as held, so a Nothing COMMENT reaches
                ' SetValueIfNotNull as Nothing.
                itemValue = Me.COMMENT
                newItem.SetValueIfNotNull("COMMENT", itemValue)
                itemValue = Me.EDUCATIONALINVOLVEMENTAWARDCODEID
                newItem.SetValueIfNotNull("EDUCATIONALINVOLVEMENTAWARDCODEID", itemValue)
                itemValue = Me.EDUCATIONALPROGRAMCODEID
                newItem.SetValueIfNotNull("EDUCATIONALPROGRAMCODEID", itemValue)
                itemValue = Me.EDUCATIONALCOLLEGECODEID
                newItem.SetValueIfNotNull("EDUCATIONALCOLLEGECODEID", itemValue)
                itemValue = Me.EDUCATIONALDIVISIONCODEID
                newItem.SetValueIfNotNull("EDUCATIONALDIVISIONCODEID", itemValue)
                itemValue = Me.EDUCATIONALDEPARTMENTCODEID
                newItem.SetValueIfNotNull("EDUCATIONALDEPARTMENTCODEID", itemValue)
                itemValue = Me.EDUCATIONALSUBDEPARTMENTCODEID
                newItem.SetValueIfNotNull("EDUCATIONALSUBDEPARTMENTCODEID", itemValue)
                itemValue = Me.ACADEMICCATALOGPROGRAMID
                newItem.SetValueIfNotNull("ACADEMICCATALOGPROGRAMID", itemValue)
                itemValue = Me.ACADEMICCATALOGCOLLEGEID
                newItem.SetValueIfNotNull("ACADEMICCATALOGCOLLEGEID", itemValue)
                itemValue = Me.ACADEMICCATALOGDIVISIONID
                newItem.SetValueIfNotNull("ACADEMICCATALOGDIVISIONID", itemValue)
                itemValue = Me.ACADEMICCATALOGDEPARTMENTID
                newItem.SetValueIfNotNull("ACADEMICCATALOGDEPARTMENTID", itemValue)
                itemValue = Me.ACADEMICCATALOGSUBDEPARTMENTID
                newItem.SetValueIfNotNull("ACADEMICCATALOGSUBDEPARTMENTID", itemValue)
                itemValue = Me.POSITION
                newItem.SetValueIfNotNull("POSITION", itemValue)

                ' The caller receives a new item that this row does not keep a reference to.
                ' Changing the row later does not change an item that was already built.
                Return newItem
            End Function

        End Class

#End Region


#End Region

#Region "ALTERNATELOOKUPIDS_LISTTABLE"

#Region "ALTERNATELOOKUPIDS_DATAITEM Class Definition"

        ''' <summary>
        ''' Defines a single record for the ALTERNATELOOKUPIDS list table.
        ''' </summary>
        Public NotInheritable Class ALTERNATELOOKUPIDS_DATAITEM


            ''' <summary>
            ''' Get or sets the value of this field.
            ''' </summary>
            Public Property ID As System.Nullable(Of System.Guid)

            ''' <summary>
            ''' Get or sets the value of this field.
            ''' </summary>
            Public Property ALTERNATELOOKUPIDTYPECODEID As System.Nullable(Of System.Guid)

            ''' <summary>
            ''' Get or sets the value of this field.
            ''' </summary>
            Public Property ALTERNATELOOKUPID As String


            ''' <summary>
            ''' Reads the three alternate lookup fields out of dfi. Each property changes only when
            ''' its own lookup returns True.
            ''' </summary>
            Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim valuesContainer As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue
                Dim itemValue As System.Object = Nothing
                valuesContainer = Nothing

                ' variables for the types we're dealing with
                Dim dataGuidValue As System.Guid
                Dim dataStringValue As String
                dataStringValue = Nothing

                ' initialize these value holders
                dataGuidValue = System.Guid.Empty

                If dfi.TryGetValueForPropertyAssignment("ID", dataGuidValue) Then
                    Me.ID = dataGuidValue
                End If
                ' Resets the GUID holder so the type code lookup does not begin from the ID value
                ' read just above.
                dataGuidValue = System.Guid.Empty

                If dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPIDTYPECODEID", dataGuidValue) Then
                    Me.ALTERNATELOOKUPIDTYPECODEID = dataGuidValue
                End If
                ' The string holder is cleared before ALTERNATELOOKUPID is read, even though it
                ' was already set to Nothing when it was declared.
                dataStringValue = Nothing

                If dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPID", dataStringValue) Then
                    Me.ALTERNATELOOKUPID = dataStringValue
                End If

            End Sub

            ''' <summary>
            ''' Writes the row's three fields into a new DataFormItem, using the same names
            ''' SetValues reads.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim newItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim itemValue As System.Object = Nothing

                itemValue = Me.ID
                newItem.SetValueIfNotNull("ID", itemValue)
                itemValue = Me.ALTERNATELOOKUPIDTYPECODEID
                newItem.SetValueIfNotNull("ALTERNATELOOKUPIDTYPECODEID", itemValue)
                itemValue = Me.ALTERNATELOOKUPID
                newItem.SetValueIfNotNull("ALTERNATELOOKUPID", itemValue)

                Return newItem
            End Function

        End Class

#End Region


#End Region


#Region "TAXDECLARATIONS_LISTTABLE"

#Region "TAXDECLARATIONS_DATAITEM Class Definition"

        ''' <summary>
        ''' Defines a single record for the TAXDECLARATIONS list table.
        ''' </summary>
        Public NotInheritable Class TAXDECLARATIONS_DATAITEM


            ''' <summary>
            ''' Get or sets the value of this field.
            ''' </summary>
            Public Property ID As System.Nullable(Of System.Guid)

            ''' <summary>
            ''' Get or sets the value of this field.
            ''' </summary>
            Public Property CHARITYCLAIMREFERENCENUMBERID As System.Nullable(Of System.Guid)

            ''' <summary>
            ''' Get or sets the value of this field.
            ''' </summary>
            Public Property DECLARATIONMADE As System.Nullable(Of System.DateTime)

            ''' <summary>
            ''' Get or sets the value of this field.
            ''' </summary>
            Public Property DECLARATIONSTARTS As System.Nullable(Of System.DateTime)

            ''' <summary>
            ''' Get or sets the value of this field.
            ''' </summary>
            Public Property DECLARATIONENDS As System.Nullable(Of System.DateTime)

            ''' <summary>
            ''' The default is Written, which has the value 0. A row whose source item has no
            ''' DECLARATIONINDICATORCODE keeps Written, and BuildDataFormItemForSave writes it out.
            ''' </summary>
            Public Property DECLARATIONINDICATORCODE As DECLARATIONINDICATORCODEVALUES = DECLARATIONINDICATORCODEVALUES.Written

            ''' <summary>
            ''' Get or sets the value of this field.
            ''' </summary>
            Public Property DECLARATIONSOURCECODEID As System.Nullable(Of System.Guid)

            ''' <summary>
            ''' The default is Unknown, which has the value 2, not No (value 0). An item that lacks
            ''' PAYSTAXCODE therefore leaves the row at Unknown.
            ''' </summary>
            Public Property PAYSTAXCODE As PAYSTAXCODEVALUES = PAYSTAXCODEVALUES.Unknown


            ''' <summary>
            ''' Fills the tax declaration row from dfi. GUIDs are read into a Guid holder, dates
            ''' into a nullable DateTime holder, and option sets into a Byte holder that is then
            ''' cast to the matching enum.
            ''' </summary>
            Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim valuesContainer As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue
                Dim itemValue As System.Object = Nothing
                valuesContainer = Nothing

                ' variables for the types we're dealing with
                Dim dataGuidValue As System.Guid
                Dim dataDateTimeValue As System.DateTime?
                ' Option-set values arrive as bytes. The holder starts at 0 and is reset to 0
                ' before each option-set lookup.
                Dim dataOptionsetValue As System.Byte
                dataOptionsetValue = CType(0, System.Byte)
                dataDateTimeValue = Nothing

                ' initialize these value holders
                dataGuidValue = System.Guid.Empty

                If dfi.TryGetValueForPropertyAssignment("ID", dataGuidValue) Then
                    Me.ID = dataGuidValue
                End If
                dataGuidValue = System.Guid.Empty

                If dfi.TryGetValueForPropertyAssignment("CHARITYCLAIMREFERENCENUMBERID", dataGuidValue) Then
                    Me.CHARITYCLAIMREFERENCENUMBERID = dataGuidValue
                End If
                ' All three declaration dates share one nullable DateTime holder, and it is not
                ' reset between them. Each property is still assigned only when its own lookup
                ' returns True.
                If dfi.TryGetValueForPropertyAssignment("DECLARATIONMADE", dataDateTimeValue) Then
                    Me.DECLARATIONMADE = dataDateTimeValue
                End If
                If dfi.TryGetValueForPropertyAssignment("DECLARATIONSTARTS", dataDateTimeValue) Then
                    Me.DECLARATIONSTARTS = dataDateTimeValue
                End If
                If dfi.TryGetValueForPropertyAssignment("DECLARATIONENDS", dataDateTimeValue) Then
                    Me.DECLARATIONENDS = dataDateTimeValue
                End If

                ' Puts the byte holder back to 0 before the indicator code lookup.
                dataOptionsetValue = CType(0, System.Byte)

                If dfi.TryGetValueForPropertyAssignment("DECLARATIONINDICATORCODE", dataOptionsetValue) Then
                    ' The byte maps onto the enum by number: 0 gives Written, 1 gives Oral and 2
                    ' gives Internet. The cast checks nothing, so the stored number is kept as it
                    ' is.
                    Me.DECLARATIONINDICATORCODE = CType(dataOptionsetValue, DECLARATIONINDICATORCODEVALUES)
                End If
                dataGuidValue = System.Guid.Empty

                If dfi.TryGetValueForPropertyAssignment("DECLARATIONSOURCECODEID", dataGuidValue) Then
                    Me.DECLARATIONSOURCECODEID = dataGuidValue
                End If

                ' Resets the byte holder to 0 so the PAYSTAXCODE lookup does not start from the
                ' indicator code's byte.
                dataOptionsetValue = CType(0, System.Byte)

                If dfi.TryGetValueForPropertyAssignment("PAYSTAXCODE", dataOptionsetValue) Then
                    ' The mapping is the same as for the indicator code: byte 0 gives No, 1 gives
                    ' Yes and 2 gives Unknown.
                    Me.PAYSTAXCODE = CType(dataOptionsetValue, PAYSTAXCODEVALUES)
                End If

            End Sub

            ''' <summary>
            ''' Writes all eight tax declaration fields into a new DataFormItem, in the order they
            ''' are declared and under the names SetValues reads.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim newItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim itemValue As System.Object = Nothing

                itemValue = Me.ID
                newItem.SetValueIfNotNull("ID", itemValue)
                itemValue = Me.CHARITYCLAIMREFERENCENUMBERID
                newItem.SetValueIfNotNull("CHARITYCLAIMREFERENCENUMBERID", itemValue)
                ' Nullable dates box to Nothing when they have no value, in the same way as the
                ' nullable GUIDs.
                itemValue = Me.DECLARATIONMADE
                newItem.SetValueIfNotNull("DECLARATIONMADE", itemValue)
                itemValue = Me.DECLARATIONSTARTS
                newItem.SetValueIfNotNull("DECLARATIONSTARTS", itemValue)
                itemValue = Me.DECLARATIONENDS
                newItem.SetValueIfNotNull("DECLARATIONENDS", itemValue)
                ' An enum property boxes to a non-null object, so DECLARATIONINDICATORCODE is
                ' always handed to SetValueIfNotNull with a value, even when it still holds its
                ' default.
                itemValue = Me.DECLARATIONINDICATORCODE
                newItem.SetValueIfNotNull("DECLARATIONINDICATORCODE", itemValue)
                itemValue = Me.DECLARATIONSOURCECODEID
                newItem.SetValueIfNotNull("DECLARATIONSOURCECODEID", itemValue)
                ' PAYSTAXCODE also boxes to a non-null enum value. An untouched row therefore
                ' passes Unknown here.
                itemValue = Me.PAYSTAXCODE
                newItem.SetValueIfNotNull("PAYSTAXCODE", itemValue)

                Return newItem
            End Function

            ''' <summary>
            ''' The numbers match the bytes that SetValues casts from. Changing a number here
            ''' changes which stored byte reads as which choice.
            ''' </summary>
            Public Enum DECLARATIONINDICATORCODEVALUES
                Written = 0
                Oral = 1
                Internet = 2
            End Enum

            ''' <summary>
            ''' No is 0, so a byte of 0 read from the item gives No. A row that never reads this
            ''' field keeps the property default, Unknown.
            ''' </summary>
            Public Enum PAYSTAXCODEVALUES
                No = 0
                Yes = 1
                Unknown = 2
            End Enum

        End Class

#End Region

#End Region


#Region "SOLICITCODES_LISTTABLE"

#Region "SOLICITCODES_DATAITEM Class Definition"

        ''' <summary>
        ''' Defines a single record for the SOLICITCODES list table.
        ''' </summary>
        Public NotInheritable Class SOLICITCODES_DATAITEM


            ''' <summary>
            ''' Get or sets the value of this field.
            ''' </summary>
            Public Property ID As System.Nullable(Of System.Guid)

            ''' <summary>
            ''' Get or sets the value of this field.
            ''' </summary>
            Public Property SOLICITCODEID As System.Nullable(Of System.Guid)

            ''' <summary>
            ''' Get or sets the value of this field.
            ''' </summary>
            Public Property STARTDATE As System.Nullable(Of System.DateTime)

            ''' <summary>
            ''' Get or sets the value of this field.
            ''' </summary>
            Public Property ENDDATE As System.Nullable(Of System.DateTime)

            ''' <summary>
            ''' Get or sets the value of this field.
            ''' </summary>
            Public Property COMMENTS As String

            ''' <summary>
            ''' Get or sets the value of this field.
            ''' </summary>
            Public Property SEQUENCE As System.Nullable(Of System.Int32)


            ''' <summary>
            ''' Reads the solicit code fields from dfi. GUIDs, dates and COMMENTS go through typed
            ''' lookups. SEQUENCE is read from the raw field value because it may arrive as a
            ''' string.
            ''' </summary>
            Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim valuesContainer As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue
                Dim itemValue As System.Object = Nothing
                valuesContainer = Nothing

                ' variables for the types we're dealing with
                Dim dataGuidValue As System.Guid
                Dim dataDateTimeValue As System.DateTime?
                Dim dataStringValue As String
                dataStringValue = Nothing
                dataDateTimeValue = Nothing

                ' initialize these value holders
                dataGuidValue = System.Guid.Empty

                If dfi.TryGetValueForPropertyAssignment("ID", dataGuidValue) Then
                    Me.ID = dataGuidValue
                End If
                ' Resets the GUID holder between ID and SOLICITCODEID, so the second lookup does
                ' not start from the first one's value.
                dataGuidValue = System.Guid.Empty

                If dfi.TryGetValueForPropertyAssignment("SOLICITCODEID", dataGuidValue) Then
                    Me.SOLICITCODEID = dataGuidValue
                End If
                ' STARTDATE and ENDDATE share the nullable DateTime holder without a reset between
                ' them. Each property is set only on its own successful lookup.
                If dfi.TryGetValueForPropertyAssignment("STARTDATE", dataDateTimeValue) Then
                    Me.STARTDATE = dataDateTimeValue
                End If
                If dfi.TryGetValueForPropertyAssignment("ENDDATE", dataDateTimeValue) Then
                    Me.ENDDATE = dataDateTimeValue
                End If
                ' The string holder is cleared before COMMENTS is read.
                dataStringValue = Nothing

                If dfi.TryGetValueForPropertyAssignment("COMMENTS", dataStringValue) Then
                    Me.COMMENTS = dataStringValue
                End If
                ' Clears both raw-value holders before SEQUENCE is read.
                itemValue = Nothing
                valuesContainer = Nothing
                Dim dataListIntValue As System.Nullable(Of System.Int32)
                dataListIntValue = Nothing
                ' If SEQUENCE arrives as a string, DataListUtility.DataListStringValueToInt
                ' converts it; for example, the text "3" gives 3. Any other value is cast to
                ' Nullable(Of Int32). If the value is absent, Nothing or DBNull, SEQUENCE is left
                ' as it was.
                If dfi.TryGetValue("SEQUENCE", valuesContainer) Then
                    If (Not valuesContainer Is Nothing) Then
                        itemValue = valuesContainer.Value
                        If (Not itemValue Is Nothing AndAlso itemValue IsNot System.DBNull.Value) Then
                            If TypeOf itemValue Is String Then
                                Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CType(itemValue, System.String))
                            Else
                                ' This path handles a value that is already numeric. A value that
                                ' cannot be converted to Int32 makes this cast throw.
                                Me.SEQUENCE = CType(itemValue, System.Nullable(Of System.Int32))
                            End If
                        End If
                    End If
                End If

            End Sub

            ''' <summary>
            ''' Writes the solicit code fields into a new DataFormItem. SEQUENCE is passed as a
            ''' nullable Int32 and boxes to Nothing when it has no value.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim newItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim itemValue As System.Object = Nothing

                itemValue = Me.ID
                newItem.SetValueIfNotNull("ID", itemValue)
                itemValue = Me.SOLICITCODEID
                newItem.SetValueIfNotNull("SOLICITCODEID", itemValue)
                itemValue = Me.STARTDATE
                newItem.SetValueIfNotNull("STARTDATE", itemValue)
                itemValue = Me.ENDDATE
                newItem.SetValueIfNotNull("ENDDATE", itemValue)
                itemValue = Me.COMMENTS
                newItem.SetValueIfNotNull("COMMENTS", itemValue)
                itemValue = Me.SEQUENCE
                newItem.SetValueIfNotNull("SEQUENCE", itemValue)

                Return newItem
            End Function

        End Class

#End Region


#End Region

#End Region

    End Class

End Namespace
