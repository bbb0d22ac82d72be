' Defines, for an edit form over a constituent batch row, one row class per subform (phones,
' constituencies, interests, group members, and two sets of college, division, department,
' subdepartment and degree type references), and everything here compiles only when CONFIG is
' Debug or Release. Loading goes through each row's SetValues, which copies only the fields the
' incoming DataFormItem reports and leaves every other property as it was. Saving goes through
' BuildDataFormItemForSave, which builds a new DataFormItem from the current properties. MonthDay
' and HourMinute values are saved as storage strings and read back either as strings or as typed
' objects, so a saved row can be loaded again. The rows keep no shared state; each instance holds
' only its own properties and locals.
#If CONFIG = "Debug" Or CONFIG = "Release" Then
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.EditForms
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.ConstituentBatchRow
	Partial Public NotInheritable Class ConstituentBatchRowEditForm10Data
        Inherits EditFormData

#Region " Data Access Methods "

		''' <summary>
		''' Sets the values defined by the specified DataFormItem.
		''' </summary>
		''' <param name="dataFormItem">The dataFormItem class from which the edit form values are set.</param>
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
			' All of the loading work goes to SetValues with the same item. This override adds no
			' checks and no defaults of its own, so any null handling depends on that call.
			SetValues(dataFormItem)
		End Sub

#End Region

#Region " PHONES SubForm "

#Region "Data Item Classes"

        ''' <summary>
        ''' Holds one phone row. Nullable properties let the row tell a field that was never
        ''' supplied apart from a real zero, False or empty GUID. The MonthDay and HourMinute
        ''' properties instead hold a value object, and the two seasonal dates start from the "0000"
        ''' conversion.
        ''' </summary>
        Public NotInheritable Class PHONES_DATAITEM

#Region " Data Properties "

			''' <summary>
			''' Gets or sets the new value for ID.
			''' </summary>
			Public Property [ID] As System.Nullable(Of Guid)
			''' <summary>
			''' Gets or sets the new value for PHONETYPECODEID.
			''' </summary>
			Public Property [PHONETYPECODEID] As System.Nullable(Of Guid)
			''' <summary>
			''' Gets or sets the new value for NUMBER.
			''' </summary>
			Public Property [NUMBER] As System.String
			''' <summary>
			''' Gets or sets the new value for COUNTRYID.
			''' </summary>
			Public Property [COUNTRYID] As System.Nullable(Of Guid)
			''' <summary>
			''' Gets or sets the new value for ISPRIMARY.
			''' </summary>
			Public Property [ISPRIMARY] As System.Nullable(Of Boolean)
			''' <summary>
			''' Gets or sets the new value for SEASONALSTARTDATE.
			''' </summary>
			Public Property [SEASONALSTARTDATE] As MonthDay = CType("0000", MonthDay)
			''' <summary>
			''' Gets or sets the new value for SEASONALENDDATE.
			''' </summary>
			Public Property [SEASONALENDDATE] As MonthDay = CType("0000", MonthDay)
			''' <summary>
			''' Gets or sets the new value for SEQUENCE.
			''' </summary>
			Public Property [SEQUENCE] As System.Nullable(Of Int32)
			''' <summary>
			''' Gets or sets the new value for STARTTIME.
			''' </summary>
			Public Property [STARTTIME] As HourMinute
			''' <summary>
			''' Gets or sets the new value for ENDTIME.
			''' </summary>
			Public Property [ENDTIME] As HourMinute
			''' <summary>
			''' Gets or sets the new value for STARTDATE.
			''' </summary>
			Public Property [STARTDATE] As System.Nullable(Of DateTime)

#End Region ' Data Properties

#Region " Internal Methods "

			''' <summary>
			''' Fills this phone row from a DataFormItem field by field. A property is assigned only
			''' when its lookup succeeds, so fields that are absent, null or not convertible keep
			''' whatever the row held before, which for a new row is the property initializer or
			''' Nothing.
			''' </summary>
			Friend Sub SetValues(ByVal dfi As DataFormItem)

				' dfiValue and nonStandardValue are shared scratch slots for the fields read raw.
				' Each of those fields clears them first, so a value found for one field can never
				' reach the next.
				Dim dfiValue As DataFormFieldValue = Nothing
				Dim nonStandardValue As Object = Nothing
                Dim value As String = Nothing
                Dim guidValue As Guid = Guid.Empty
                ' Simple scalar fields go through TryGetValueForPropertyAssignment, which fills
                ' the typed local and reports success. Only a True result copies the local into
                ' the property.
                If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                    Me.ID = guidValue
                End If
                ' The GUID scratch variable is set back to Guid.Empty before each lookup, so no
                ' earlier field's GUID goes into the next call.
                guidValue = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("PHONETYPECODEID", guidValue) Then
                    Me.PHONETYPECODEID = guidValue
                End If
                value = Nothing
                ' NUMBER is read into a String local that was set back to Nothing just before.
                ' When the lookup fails, NUMBER keeps its previous text.
                If dfi.TryGetValueForPropertyAssignment("NUMBER", value) Then
                    Me.NUMBER = value
                End If
                guidValue = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("COUNTRYID", guidValue) Then
                    Me.COUNTRYID = guidValue
                End If
                ' The local is a plain Boolean, so a successful lookup always stores True or False
                ' in ISPRIMARY, never Nothing. A failed lookup leaves ISPRIMARY unchanged, which
                ' for a new row is Nothing.
                Dim boolValue As Boolean = False
                If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", boolValue) Then
                    Me.ISPRIMARY = boolValue
                End If
                nonStandardValue = Nothing
                dfiValue = Nothing
                ' Fallback for the MonthDay branches below. It is built once and shared by both
                ' seasonal date fields.
                Dim tmpMonthDay As MonthDay = CType(Nothing, MonthDay)
                ' The seasonal dates are read raw because the stored value can be either a string
                ' or a MonthDay object. A missing entry, a null field value or DBNull.Value leaves
                ' SEASONALSTARTDATE at its current value, for example the "0000" initializer on a
                ' new row.
                If dfi.TryGetValue("SEASONALSTARTDATE", dfiValue) Then
                    If dfiValue IsNot Nothing Then
                        nonStandardValue = dfiValue.Value
                        If nonStandardValue IsNot Nothing AndAlso nonStandardValue IsNot DBNull.Value Then
                            If TypeOf nonStandardValue Is String Then
                                ' A string value, such as one written by BuildDataFormItemForSave
                                ' through ToStorageString, is parsed back into a MonthDay by
                                ' DataListUtility.
                                Me.SEASONALSTARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(nonStandardValue, String))
                            Else
                                ' A non-string value is unboxed with DirectCast. That needs the
                                ' boxed object to be a MonthDay; a boxed object of any other type
                                ' throws InvalidCastException.
                                Me.SEASONALSTARTDATE = If(nonStandardValue Is Nothing, tmpMonthDay, DirectCast(nonStandardValue, MonthDay))
                            End If
                        End If
                    End If
                End If
                nonStandardValue = Nothing
                dfiValue = Nothing
                ' Same pattern as SEASONALSTARTDATE: strings are parsed, MonthDay objects are
                ' cast, and null or DBNull leaves the current end date in place.
                If dfi.TryGetValue("SEASONALENDDATE", dfiValue) Then
                    If dfiValue IsNot Nothing Then
                        nonStandardValue = dfiValue.Value
                        If nonStandardValue IsNot Nothing AndAlso nonStandardValue IsNot DBNull.Value Then
                            If TypeOf nonStandardValue Is String Then
                                Me.SEASONALENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(nonStandardValue, String))
                            Else
                                Me.SEASONALENDDATE = If(nonStandardValue Is Nothing, tmpMonthDay, DirectCast(nonStandardValue, MonthDay))
                            End If
                        End If
                    End If
                End If
                nonStandardValue = Nothing
                dfiValue = Nothing
                Dim tmpInt32 As System.Nullable(Of Int32) = CType(Nothing, System.Nullable(Of Int32))
                ' SEQUENCE is read raw so that it can accept either a numeric string, parsed by
                ' DataListStringValueToInt, or a boxed integer.
                If dfi.TryGetValue("SEQUENCE", dfiValue) Then
                    If dfiValue IsNot Nothing Then
                        nonStandardValue = dfiValue.Value
                        If nonStandardValue IsNot Nothing AndAlso nonStandardValue IsNot DBNull.Value Then
                            If TypeOf nonStandardValue Is String Then
                                Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CType(nonStandardValue, String))
                            Else
                                ' DirectCast to Nullable(Of Int32) unboxes a boxed Int32, so a
                                ' boxed 3 gives SEQUENCE = 3. A boxed Int64 or Decimal has a
                                ' different type and throws InvalidCastException.
                                Me.SEQUENCE = If(nonStandardValue Is Nothing, tmpInt32, DirectCast(nonStandardValue, System.Nullable(Of Int32)))
                            End If
                        End If
                    End If
                End If
                nonStandardValue = Nothing
                dfiValue = Nothing
                ' One HourMinute fallback serves both STARTTIME and ENDTIME. Its value is
                ' CType(Nothing, HourMinute).
                Dim tmpHourMinute As HourMinute = CType(Nothing, HourMinute)
                ' Times follow the same rule as the seasonal dates: a string goes through
                ' DataListStringValueToHourMinute, an HourMinute object is cast, and null or
                ' DBNull changes nothing.
                If dfi.TryGetValue("STARTTIME", dfiValue) Then
                    If dfiValue IsNot Nothing Then
                        nonStandardValue = dfiValue.Value
                        If nonStandardValue IsNot Nothing AndAlso nonStandardValue IsNot DBNull.Value Then
                            If TypeOf nonStandardValue Is String Then
                                Me.STARTTIME = DataListUtility.DataListStringValueToHourMinute(CType(nonStandardValue, String))
                            Else
                                Me.STARTTIME = If(nonStandardValue Is Nothing, tmpHourMinute, DirectCast(nonStandardValue, HourMinute))
                            End If
                        End If
                    End If
                End If
                nonStandardValue = Nothing
                dfiValue = Nothing
                ' ENDTIME is handled separately from STARTTIME, so a row may have one time set and
                ' the other left at its previous value.
                If dfi.TryGetValue("ENDTIME", dfiValue) Then
                    If dfiValue IsNot Nothing Then
                        nonStandardValue = dfiValue.Value
                        If nonStandardValue IsNot Nothing AndAlso nonStandardValue IsNot DBNull.Value Then
                            If TypeOf nonStandardValue Is String Then
                                Me.ENDTIME = DataListUtility.DataListStringValueToHourMinute(CType(nonStandardValue, String))
                            Else
                                Me.ENDTIME = If(nonStandardValue Is Nothing, tmpHourMinute, DirectCast(nonStandardValue, HourMinute))
                            End If
                        End If
                    End If
                End If
                ' STARTDATE uses the typed lookup with a Nullable(Of DateTime) local, so unlike
                ' ISPRIMARY the assigned value can itself be Nothing if the lookup returns one.
                Dim dateTimeValue As System.Nullable(Of DateTime) = Nothing
                If dfi.TryGetValueForPropertyAssignment("STARTDATE", dateTimeValue) Then
                    Me.STARTDATE = dateTimeValue
                End If
			End Sub

			''' <summary>
			''' Builds a new DataFormItem from the current properties for saving. Each property is
			''' boxed into tempObj and passed to SetValueIfNotNull under the same key SetValues
			''' reads. A Nullable with no value boxes to Nothing, so an unset ID reaches the call as
			''' Nothing.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As DataFormItem
				Dim dataFormItemToReturn As New DataFormItem()

				Dim tempObj As Object = Nothing

                tempObj = Me.ID
                dataFormItemToReturn.SetValueIfNotNull("ID", tempObj)

                tempObj = Me.PHONETYPECODEID
                dataFormItemToReturn.SetValueIfNotNull("PHONETYPECODEID", tempObj)

                tempObj = Me.NUMBER
                dataFormItemToReturn.SetValueIfNotNull("NUMBER", tempObj)

                tempObj = Me.COUNTRYID
                dataFormItemToReturn.SetValueIfNotNull("COUNTRYID", tempObj)

                tempObj = Me.ISPRIMARY
                dataFormItemToReturn.SetValueIfNotNull("ISPRIMARY", tempObj)

                ' MonthDay and HourMinute values are turned into storage strings before being set.
                ' SetValues reads a string through its string branch, so the load–save–load path
                ' keeps these four fields readable.
                tempObj = Me.SEASONALSTARTDATE.ToStorageString()
                dataFormItemToReturn.SetValueIfNotNull("SEASONALSTARTDATE", tempObj)

                tempObj = Me.SEASONALENDDATE.ToStorageString()
                dataFormItemToReturn.SetValueIfNotNull("SEASONALENDDATE", tempObj)

                tempObj = Me.SEQUENCE
                dataFormItemToReturn.SetValueIfNotNull("SEQUENCE", tempObj)

                tempObj = Me.STARTTIME.ToStorageString()
                dataFormItemToReturn.SetValueIfNotNull("STARTTIME", tempObj)

                tempObj = Me.ENDTIME.ToStorageString()
                dataFormItemToReturn.SetValueIfNotNull("ENDTIME", tempObj)

                tempObj = Me.STARTDATE
                dataFormItemToReturn.SetValueIfNotNull("STARTDATE", tempObj)


				' The caller receives a new item each time. Changing it does not touch this row's
				' properties.
				Return dataFormItemToReturn
			End Function

#End Region

		End Class

#End Region

#End Region ' PHONES SubForm

#Region " CONSTITUENCY SubForm "

#Region "Data Item Classes"

        ''' <summary>
        ''' Holds one constituency row: a code reference, an optional date range and a sequence. The
        ''' data is loaded and saved the same way as the phone row.
        ''' </summary>
        Public NotInheritable Class CONSTITUENCY_DATAITEM

#Region " Data Properties "

			''' <summary>
			''' Gets or sets the new value for ID.
			''' </summary>
			Public Property [ID] As System.Nullable(Of Guid)
			''' <summary>
			''' Gets or sets the new value for CONSTITUENCYCODEID.
			''' </summary>
			Public Property [CONSTITUENCYCODEID] As System.Nullable(Of Guid)
			''' <summary>
			''' Gets or sets the new value for DATEFROM.
			''' </summary>
			Public Property [DATEFROM] As System.Nullable(Of DateTime)
			''' <summary>
			''' Gets or sets the new value for DATETO.
			''' </summary>
			Public Property [DATETO] As System.Nullable(Of DateTime)
			''' <summary>
			''' Gets or sets the new value for SEQUENCE.
			''' </summary>
			Public Property [SEQUENCE] As System.Nullable(Of Int32)

#End Region ' Data Properties

#Region " Internal Methods "

			''' <summary>
			''' Fills the constituency row. A property changes only when its field is found and
			''' converts.
			''' </summary>
			Friend Sub SetValues(ByVal dfi As DataFormItem)

				Dim dfiValue As DataFormFieldValue = Nothing
				Dim nonStandardValue As Object = Nothing
                Dim guidValue As Guid = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                    Me.ID = guidValue
                End If
                guidValue = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("CONSTITUENCYCODEID", guidValue) Then
                    Me.CONSTITUENCYCODEID = guidValue
                End If
                ' dateTimeValue is reused for DATETO without being set back first. DATETO is still
                ' assigned only when its own lookup reports success.
                Dim dateTimeValue As System.Nullable(Of DateTime) = Nothing
                If dfi.TryGetValueForPropertyAssignment("DATEFROM", dateTimeValue) Then
                    Me.DATEFROM = dateTimeValue
                End If
                If dfi.TryGetValueForPropertyAssignment("DATETO", dateTimeValue) Then
                    Me.DATETO = dateTimeValue
                End If
                nonStandardValue = Nothing
                dfiValue = Nothing
                Dim tmpInt32 As System.Nullable(Of Int32) = CType(Nothing, System.Nullable(Of Int32))
                ' SEQUENCE accepts a numeric string or a boxed Int32. Null or DBNull leaves the
                ' previous sequence in place.
                If dfi.TryGetValue("SEQUENCE", dfiValue) Then
                    If dfiValue IsNot Nothing Then
                        nonStandardValue = dfiValue.Value
                        If nonStandardValue IsNot Nothing AndAlso nonStandardValue IsNot DBNull.Value Then
                            If TypeOf nonStandardValue Is String Then
                                Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CType(nonStandardValue, String))
                            Else
                                Me.SEQUENCE = If(nonStandardValue Is Nothing, tmpInt32, DirectCast(nonStandardValue, System.Nullable(Of Int32)))
                            End If
                        End If
                    End If
                End If
			End Sub

			''' <summary>
			''' Builds the save item for this constituency. DATEFROM and DATETO are boxed as
			''' nullable dates, so an open end of the range reaches SetValueIfNotNull as Nothing.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As DataFormItem
				Dim dataFormItemToReturn As New DataFormItem()

				Dim tempObj As Object = Nothing

                tempObj = Me.ID
                dataFormItemToReturn.SetValueIfNotNull("ID", tempObj)

                tempObj = Me.CONSTITUENCYCODEID
                dataFormItemToReturn.SetValueIfNotNull("CONSTITUENCYCODEID", tempObj)

                tempObj = Me.DATEFROM
                dataFormItemToReturn.SetValueIfNotNull("DATEFROM", tempObj)

                tempObj = Me.DATETO
                dataFormItemToReturn.SetValueIfNotNull("DATETO", tempObj)

                tempObj = Me.SEQUENCE
                dataFormItemToReturn.SetValueIfNotNull("SEQUENCE", tempObj)


				Return dataFormItemToReturn
			End Function

#End Region

		End Class

#End Region

#End Region ' CONSTITUENCY SubForm

#Region " INTEREST SubForm "

#Region "Data Item Classes"

        ''' <summary>
        ''' Holds one interest row: an ID, an interest code reference and free-text NOTE.
        ''' </summary>
        Public NotInheritable Class INTEREST_DATAITEM

#Region " Data Properties "

			''' <summary>
			''' Gets or sets the new value for ID.
			''' </summary>
			Public Property [ID] As System.Nullable(Of Guid)
			''' <summary>
			''' Gets or sets the new value for CONSTITUENTINTERESTCODEID.
			''' </summary>
			Public Property [CONSTITUENTINTERESTCODEID] As System.Nullable(Of Guid)
			''' <summary>
			''' Gets or sets the new value for NOTE.
			''' </summary>
			Public Property [NOTE] As System.String

#End Region ' Data Properties

#Region " Internal Methods "

			''' <summary>
			''' Fills the interest row. NOTE keeps its earlier text unless the lookup succeeds, so
			''' an absent NOTE field does not clear a note that is already set.
			''' </summary>
			Friend Sub SetValues(ByVal dfi As DataFormItem)

				Dim dfiValue As DataFormFieldValue = Nothing
				Dim nonStandardValue As Object = Nothing
                Dim value As String = Nothing
                Dim guidValue As Guid = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                    Me.ID = guidValue
                End If
                guidValue = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("CONSTITUENTINTERESTCODEID", guidValue) Then
                    Me.CONSTITUENTINTERESTCODEID = guidValue
                End If
                ' The string scratch variable is set back to Nothing before NOTE is read.
                value = Nothing
                If dfi.TryGetValueForPropertyAssignment("NOTE", value) Then
                    Me.NOTE = value
                End If
            End Sub

			''' <summary>
			''' Builds the save item for this interest. A NOTE that is Nothing is passed on as
			''' Nothing.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As DataFormItem
				Dim dataFormItemToReturn As New DataFormItem()

				Dim tempObj As Object = Nothing

                tempObj = Me.ID
                dataFormItemToReturn.SetValueIfNotNull("ID", tempObj)

                tempObj = Me.CONSTITUENTINTERESTCODEID
                dataFormItemToReturn.SetValueIfNotNull("CONSTITUENTINTERESTCODEID", tempObj)

                tempObj = Me.NOTE
                dataFormItemToReturn.SetValueIfNotNull("NOTE", tempObj)


				Return dataFormItemToReturn
			End Function

#End Region

		End Class

#End Region

#End Region ' INTEREST SubForm

#Region " GROUPMEMBERS SubForm "

#Region "Data Item Classes"

        ''' <summary>
        ''' Holds one group member row. Unlike the other rows it has no ID property and is
        ''' identified only by CONSTITUENTID, together with its ISPRIMARY flag.
        ''' </summary>
        Public NotInheritable Class GROUPMEMBERS_DATAITEM

#Region " Data Properties "

			''' <summary>
			''' Gets or sets the new value for CONSTITUENTID.
			''' </summary>
			Public Property [CONSTITUENTID] As System.Nullable(Of Guid)
			''' <summary>
			''' Gets or sets the new value for ISPRIMARY.
			''' </summary>
			Public Property [ISPRIMARY] As System.Nullable(Of Boolean)

#End Region ' Data Properties

#Region " Internal Methods "

			''' <summary>
			''' Fills the member row. CONSTITUENTID and ISPRIMARY are each assigned only on a
			''' successful lookup.
			''' </summary>
			Friend Sub SetValues(ByVal dfi As DataFormItem)

				Dim dfiValue As DataFormFieldValue = Nothing
				Dim nonStandardValue As Object = Nothing
                Dim guidValue As Guid = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", guidValue) Then
                    Me.CONSTITUENTID = guidValue
                End If
                ' As in the phone row, a plain Boolean local means a found ISPRIMARY is stored as
                ' True or False. A missing one leaves the property at Nothing on a new row.
                Dim boolValue As Boolean = False
                If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", boolValue) Then
                    Me.ISPRIMARY = boolValue
                End If
			End Sub

			''' <summary>
			''' Builds the save item with just CONSTITUENTID and ISPRIMARY. No ID key is written
			''' because this row has none.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As DataFormItem
				Dim dataFormItemToReturn As New DataFormItem()

				Dim tempObj As Object = Nothing

                tempObj = Me.CONSTITUENTID
                dataFormItemToReturn.SetValueIfNotNull("CONSTITUENTID", tempObj)

                tempObj = Me.ISPRIMARY
                dataFormItemToReturn.SetValueIfNotNull("ISPRIMARY", tempObj)


				Return dataFormItemToReturn
			End Function

#End Region

		End Class

#End Region

#End Region ' GROUPMEMBERS SubForm

#Region " AFFILIATEDADDITIONALINFORMATION SubForm "

#Region "Data Item Classes"

        ''' <summary>
        ''' Holds one row of academic catalog references: college, division, department,
        ''' subdepartment and degree type, each a nullable GUID next to the row's own ID.
        ''' </summary>
        Public NotInheritable Class AFFILIATEDADDITIONALINFORMATION_DATAITEM

#Region " Data Properties "

			''' <summary>
			''' Gets or sets the new value for ID.
			''' </summary>
			Public Property [ID] As System.Nullable(Of Guid)
			''' <summary>
			''' Gets or sets the new value for ACADEMICCATALOGCOLLEGEID.
			''' </summary>
			Public Property [ACADEMICCATALOGCOLLEGEID] As System.Nullable(Of Guid)
			''' <summary>
			''' Gets or sets the new value for ACADEMICCATALOGDIVISIONID.
			''' </summary>
			Public Property [ACADEMICCATALOGDIVISIONID] As System.Nullable(Of Guid)
			''' <summary>
			''' Gets or sets the new value for ACADEMICCATALOGDEPARTMENTID.
			''' </summary>
			Public Property [ACADEMICCATALOGDEPARTMENTID] As System.Nullable(Of Guid)
			''' <summary>
			''' Gets or sets the new value for ACADEMICCATALOGSUBDEPARTMENTID.
			''' </summary>
			Public Property [ACADEMICCATALOGSUBDEPARTMENTID] As System.Nullable(Of Guid)
			''' <summary>
			''' Gets or sets the new value for ACADEMICCATALOGDEGREETYPEID.
			''' </summary>
			Public Property [ACADEMICCATALOGDEGREETYPEID] As System.Nullable(Of Guid)

#End Region ' Data Properties

#Region " Internal Methods "

			''' <summary>
			''' Fills the six GUID properties in turn with the typed lookup. Each one is set
			''' independently, so a partly supplied item updates only the keys it holds.
			''' </summary>
			Friend Sub SetValues(ByVal dfi As DataFormItem)

				Dim dfiValue As DataFormFieldValue = Nothing
				Dim nonStandardValue As Object = Nothing
                Dim guidValue As Guid = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                    Me.ID = guidValue
                End If
                ' Setting guidValue back to Guid.Empty before each of the five catalog lookups
                ' stops a GUID found for one level from being carried into the next lookup.
                guidValue = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGCOLLEGEID", guidValue) Then
                    Me.ACADEMICCATALOGCOLLEGEID = guidValue
                End If
                guidValue = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGDIVISIONID", guidValue) Then
                    Me.ACADEMICCATALOGDIVISIONID = guidValue
                End If
                guidValue = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGDEPARTMENTID", guidValue) Then
                    Me.ACADEMICCATALOGDEPARTMENTID = guidValue
                End If
                guidValue = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGSUBDEPARTMENTID", guidValue) Then
                    Me.ACADEMICCATALOGSUBDEPARTMENTID = guidValue
                End If
                guidValue = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGDEGREETYPEID", guidValue) Then
                    Me.ACADEMICCATALOGDEGREETYPEID = guidValue
                End If
			End Sub

			''' <summary>
			''' Builds the save item in the same key order as SetValues reads. An unset level is
			''' boxed to Nothing before reaching SetValueIfNotNull.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As DataFormItem
				Dim dataFormItemToReturn As New DataFormItem()

				Dim tempObj As Object = Nothing

                tempObj = Me.ID
                dataFormItemToReturn.SetValueIfNotNull("ID", tempObj)

                tempObj = Me.ACADEMICCATALOGCOLLEGEID
                dataFormItemToReturn.SetValueIfNotNull("ACADEMICCATALOGCOLLEGEID", tempObj)

                tempObj = Me.ACADEMICCATALOGDIVISIONID
                dataFormItemToReturn.SetValueIfNotNull("ACADEMICCATALOGDIVISIONID", tempObj)

                tempObj = Me.ACADEMICCATALOGDEPARTMENTID
                dataFormItemToReturn.SetValueIfNotNull("ACADEMICCATALOGDEPARTMENTID", tempObj)

                tempObj = Me.ACADEMICCATALOGSUBDEPARTMENTID
                dataFormItemToReturn.SetValueIfNotNull("ACADEMICCATALOGSUBDEPARTMENTID", tempObj)

                tempObj = Me.ACADEMICCATALOGDEGREETYPEID
                dataFormItemToReturn.SetValueIfNotNull("ACADEMICCATALOGDEGREETYPEID", tempObj)


				Return dataFormItemToReturn
			End Function

#End Region

		End Class

#End Region

#End Region ' AFFILIATEDADDITIONALINFORMATION SubForm

#Region " UNAFFILIATEDADDITIONALINFORMATION SubForm "

#Region "Data Item Classes"

        ''' <summary>
        ''' Same shape as the affiliated row, but its five references are held as code IDs instead
        ''' of catalog IDs, alongside the row's own ID.
        ''' </summary>
        Public NotInheritable Class UNAFFILIATEDADDITIONALINFORMATION_DATAITEM

#Region " Data Properties "

			''' <summary>
			''' Gets or sets the new value for ID.
			''' </summary>
			Public Property [ID] As System.Nullable(Of Guid)
			''' <summary>
			''' Gets or sets the new value for EDUCATIONALCOLLEGECODEID.
			''' </summary>
			Public Property [EDUCATIONALCOLLEGECODEID] As System.Nullable(Of Guid)
			''' <summary>
			''' Gets or sets the new value for EDUCATIONALDIVISIONCODEID.
			''' </summary>
			Public Property [EDUCATIONALDIVISIONCODEID] As System.Nullable(Of Guid)
			''' <summary>
			''' Gets or sets the new value for EDUCATIONALDEPARTMENTCODEID.
			''' </summary>
			Public Property [EDUCATIONALDEPARTMENTCODEID] As System.Nullable(Of Guid)
			''' <summary>
			''' Gets or sets the new value for EDUCATIONALSUBDEPARTMENTCODEID.
			''' </summary>
			Public Property [EDUCATIONALSUBDEPARTMENTCODEID] As System.Nullable(Of Guid)
			''' <summary>
			''' Gets or sets the new value for EDUCATIONALDEGREETYPECODEID.
			''' </summary>
			Public Property [EDUCATIONALDEGREETYPECODEID] As System.Nullable(Of Guid)

#End Region ' Data Properties

#Region " Internal Methods "

			''' <summary>
			''' Fills the six GUID properties, each guarded by its own lookup. A key that is missing
			''' leaves its property as it was.
			''' </summary>
			Friend Sub SetValues(ByVal dfi As DataFormItem)

				Dim dfiValue As DataFormFieldValue = Nothing
				Dim nonStandardValue As Object = Nothing
                Dim guidValue As Guid = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                    Me.ID = guidValue
                End If
                ' guidValue is set back to Guid.Empty before each code lookup, following the same
                ' rule as the affiliated row.
                guidValue = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("EDUCATIONALCOLLEGECODEID", guidValue) Then
                    Me.EDUCATIONALCOLLEGECODEID = guidValue
                End If
                guidValue = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("EDUCATIONALDIVISIONCODEID", guidValue) Then
                    Me.EDUCATIONALDIVISIONCODEID = guidValue
                End If
                guidValue = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("EDUCATIONALDEPARTMENTCODEID", guidValue) Then
                    Me.EDUCATIONALDEPARTMENTCODEID = guidValue
                End If
                guidValue = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("EDUCATIONALSUBDEPARTMENTCODEID", guidValue) Then
                    Me.EDUCATIONALSUBDEPARTMENTCODEID = guidValue
                End If
                guidValue = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("EDUCATIONALDEGREETYPECODEID", guidValue) Then
                    Me.EDUCATIONALDEGREETYPECODEID = guidValue
                End If
			End Sub

			''' <summary>
			''' Builds the save item from the six GUID properties. Empty nullable GUIDs reach
			''' SetValueIfNotNull as Nothing.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As DataFormItem
				Dim dataFormItemToReturn As New DataFormItem()

				Dim tempObj As Object = Nothing

                tempObj = Me.ID
                dataFormItemToReturn.SetValueIfNotNull("ID", tempObj)

                tempObj = Me.EDUCATIONALCOLLEGECODEID
                dataFormItemToReturn.SetValueIfNotNull("EDUCATIONALCOLLEGECODEID", tempObj)

                tempObj = Me.EDUCATIONALDIVISIONCODEID
                dataFormItemToReturn.SetValueIfNotNull("EDUCATIONALDIVISIONCODEID", tempObj)

                tempObj = Me.EDUCATIONALDEPARTMENTCODEID
                dataFormItemToReturn.SetValueIfNotNull("EDUCATIONALDEPARTMENTCODEID", tempObj)

                tempObj = Me.EDUCATIONALSUBDEPARTMENTCODEID
                dataFormItemToReturn.SetValueIfNotNull("EDUCATIONALSUBDEPARTMENTCODEID", tempObj)

                tempObj = Me.EDUCATIONALDEGREETYPECODEID
                dataFormItemToReturn.SetValueIfNotNull("EDUCATIONALDEGREETYPECODEID", tempObj)


				Return dataFormItemToReturn
			End Function

#End Region

		End Class

#End Region

#End Region ' UNAFFILIATEDADDITIONALINFORMATION SubForm

	End Class

End Namespace
#End If
