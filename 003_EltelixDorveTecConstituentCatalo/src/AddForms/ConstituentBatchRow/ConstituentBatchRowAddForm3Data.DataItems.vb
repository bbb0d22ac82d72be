Namespace AddForms.ConstituentBatchRow
    Partial Public NotInheritable Class ConstituentBatchRowAddForm3Data
        Inherits Eltelix.DorveTec.WebAPI.AddFormData

        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' The AddFormData base calls this to load values sent from the server; all loading is
            ' delegated to SetValues.
            SetValues(dataFormItem)
        End Sub

        ''' <summary>
        ''' This class represents a row in the Phones Datalist.
        ''' </summary>
        Public NotInheritable Class PHONES_DATAITEM

            ''' <summary>
            ''' Returns the value of the ID property.
            ''' </summary>
            Public Property ID As Global.System.Nullable(Of Global.System.Guid)

            ''' <summary>
            ''' Returns the value of the PHONETYPECODEID property.
            ''' </summary>
            Public Property PHONETYPECODEID As Global.System.Nullable(Of Global.System.Guid)

            ''' <summary>
            ''' Returns the value of the NUMBER property.
            ''' </summary>
            Public Property NUMBER As String

            ''' <summary>
            ''' Returns the value of the COUNTRYID property.
            ''' </summary>
            Public Property COUNTRYID As Global.System.Nullable(Of Global.System.Guid)

            ''' <summary>
            ''' Returns the value of the ISPRIMARY property.
            ''' </summary>
            Public Property ISPRIMARY As Global.System.Nullable(Of Boolean)

            ''' <summary>
            ''' Returns the value of the SEASONALSTARTDATE property.
            ''' </summary>
            Public Property SEASONALSTARTDATE As MonthDay = CType("0000", MonthDay)

            ''' <summary>
            ''' Returns the value of the SEASONALENDDATE property.
            ''' </summary>
            Public Property SEASONALENDDATE As MonthDay = CType("0000", MonthDay)

            ''' <summary>
            ''' Returns the value of the SEQUENCE property.
            ''' </summary>
            Public Property SEQUENCE As Global.System.Nullable(Of Integer)

            ''' <summary>
            ''' Returns the value of the STARTTIME property.
            ''' </summary>
            Public Property STARTTIME As HourMinute

            ''' <summary>
            ''' Returns the value of the ENDTIME property.
            ''' </summary>
            Public Property ENDTIME As HourMinute

            ''' <summary>
            ''' Returns the value of the STARTDATE property.
            ''' </summary>
            Public Property STARTDATE As Global.System.Nullable(Of Global.System.DateTime)

            ''' <summary>
            ''' Populates a new instance using information from the DataFormItem sent from the server.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                ' tmp_STARTDATE starts as Nothing, and STARTDATE is assigned only when its Try
                ' call at the end returns True. Every field is read on its own; when a Try call
                ' returns False, its property keeps whatever value it already had.
                Dim tmp_STARTDATE As Global.System.Nullable(Of Global.System.DateTime)

                Dim objectValue As Object = Nothing
                Dim value As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim stringValue As String = Nothing
                Dim guidValue As Global.System.Guid = Global.System.Guid.Empty

                If (dfi.TryGetValueForPropertyAssignment("ID", guidValue)) Then
                    Me.ID = guidValue
                End If

                ' guidValue is shared by every Guid field, so it is reset before each read. Each
                ' property is assigned only when its own Try call returns True; an absent field
                ' leaves the property Nothing.
                guidValue = Global.System.Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("PHONETYPECODEID", guidValue)) Then
                    Me.PHONETYPECODEID = guidValue
                End If

                stringValue = Nothing
                If (dfi.TryGetValueForPropertyAssignment("NUMBER", stringValue)) Then
                    Me.NUMBER = stringValue
                End If

                guidValue = Global.System.Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("COUNTRYID", guidValue)) Then
                    Me.COUNTRYID = guidValue
                End If

                ' ISPRIMARY stays Nothing when the field is absent, so a missing flag is kept
                ' apart from an explicit False.
                Dim booleanValue As Boolean
                booleanValue = False
                If (dfi.TryGetValueForPropertyAssignment("ISPRIMARY", booleanValue)) Then
                    Me.ISPRIMARY = booleanValue
                End If

#Region "SEASONALSTARTDATE"
                ' objectValue and value are cleared before each raw read, so nothing from the
                ' previous field can be taken for this one.
                objectValue = Nothing
                value = Nothing
                ' This field may arrive either as a storage string or as a typed MonthDay, so the
                ' raw value is read and branched on its type. A missing field, a Nothing entry or
                ' DBNull all leave the "0000" initializer in place.
                If dfi.TryGetValue("SEASONALSTARTDATE", value) Then
                    ' A successful TryGetValue is not taken to mean a non-null entry, so value is
                    ' checked before its Value is read.
                    If (Not value Is Nothing) Then
                        objectValue = value.Value
                        ' Nothing and DBNull both count as no value here, so neither overwrites
                        ' the property.
                        If (Not objectValue Is Nothing AndAlso Not objectValue Is Global.System.DBNull.Value) Then
                            If TypeOf objectValue Is String Then
                                ' String input is parsed by DataListUtility. Any other non-null
                                ' value is cast straight to MonthDay, and that cast throws if the
                                ' value is of some other type.
                                Me.SEASONALSTARTDATE = DataListUtility.DataListStringValueToMonthDay(CStr(objectValue))
                            Else
                                Me.SEASONALSTARTDATE = CType(objectValue, MonthDay)
                            End If
                        End If
                    End If
                End If
#End Region

#Region "SEASONALENDDATE"
                objectValue = Nothing
                value = Nothing
                If dfi.TryGetValue("SEASONALENDDATE", value) Then
                    If (Not value Is Nothing) Then
                        objectValue = value.Value
                        If (Not objectValue Is Nothing AndAlso Not objectValue Is Global.System.DBNull.Value) Then
                            If TypeOf objectValue Is String Then
                                Me.SEASONALENDDATE = DataListUtility.DataListStringValueToMonthDay(CStr(objectValue))
                            Else
                                Me.SEASONALENDDATE = CType(objectValue, MonthDay)
                            End If
                        End If
                    End If
                End If
#End Region

#Region "SEQUENCE"
                objectValue = Nothing
                value = Nothing
                If dfi.TryGetValue("SEQUENCE", value) Then
                    If (Not value Is Nothing) Then
                        objectValue = value.Value
                        If (Not objectValue Is Nothing AndAlso Not objectValue Is Global.System.DBNull.Value) Then
                            ' String input goes through DataListStringValueToInt. Any other
                            ' non-null value is cast, which suits a boxed Integer.
                            If TypeOf objectValue Is String Then
                                Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CStr(objectValue))
                            Else
                                Me.SEQUENCE = CType(objectValue, Global.System.Nullable(Of Integer))
                            End If
                        End If
                    End If
                End If
#End Region

#Region "STARTTIME"
                objectValue = Nothing
                value = Nothing
                If dfi.TryGetValue("STARTTIME", value) Then
                    If (Not value Is Nothing) Then
                        objectValue = value.Value
                        If (Not objectValue Is Nothing AndAlso Not objectValue Is Global.System.DBNull.Value) Then
                            If TypeOf objectValue Is String Then
                                Me.STARTTIME = DataListUtility.DataListStringValueToHourMinute(CStr(objectValue))
                            Else
                                Me.STARTTIME = CType(objectValue, HourMinute)
                            End If
                        End If
                    End If
                End If
#End Region

#Region "ENDTIME"
                objectValue = Nothing
                value = Nothing
                If dfi.TryGetValue("ENDTIME", value) Then
                    If (Not value Is Nothing) Then
                        objectValue = value.Value
                        If (Not objectValue Is Nothing AndAlso Not objectValue Is Global.System.DBNull.Value) Then
                            If TypeOf objectValue Is String Then
                                Me.ENDTIME = DataListUtility.DataListStringValueToHourMinute(CStr(objectValue))
                            Else
                                Me.ENDTIME = CType(objectValue, HourMinute)
                            End If
                        End If
                    End If
                End If
#End Region

                If (dfi.TryGetValueForPropertyAssignment("STARTDATE", tmp_STARTDATE)) Then
                    Me.STARTDATE = tmp_STARTDATE
                End If

            End Sub

            ''' <summary>
            ''' Returns a data form item containing values for each field to be updated.
            ''' </summary>
            ''' <remarks>
            ''' The result of this method will be passed to save processors.
            ''' </remarks>
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                ' A new item is built on each call, holding only those fields whose values are not
                ' Nothing.
                Dim returnItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
                Dim objectValue As Object = Nothing

                objectValue = ID
                ' Assigning a Nullable with no value to an Object yields Nothing, so unset
                ' properties are left out of the item instead of being sent. A field that
                ' SetValues found absent therefore stays absent here.
                returnItem.SetValueIfNotNull("ID", objectValue)

                objectValue = PHONETYPECODEID
                returnItem.SetValueIfNotNull("PHONETYPECODEID", objectValue)

                objectValue = NUMBER
                returnItem.SetValueIfNotNull("NUMBER", objectValue)

                objectValue = COUNTRYID
                returnItem.SetValueIfNotNull("COUNTRYID", objectValue)

                objectValue = ISPRIMARY
                returnItem.SetValueIfNotNull("ISPRIMARY", objectValue)

                ' ToStorageString turns the MonthDay into a string, so the item carries the
                ' seasonal date in storage form. A row that never read SEASONALSTARTDATE still
                ' sends the string for its "0000" initializer. The field is left out only if
                ' ToStorageString itself returns Nothing.
                objectValue = SEASONALSTARTDATE.ToStorageString
                returnItem.SetValueIfNotNull("SEASONALSTARTDATE", objectValue)

                ' The end date follows the same rule as the start date, including the "0000"
                ' initializer when nothing was read.
                objectValue = SEASONALENDDATE.ToStorageString
                returnItem.SetValueIfNotNull("SEASONALENDDATE", objectValue)

                objectValue = SEQUENCE
                returnItem.SetValueIfNotNull("SEQUENCE", objectValue)

                ' STARTTIME and ENDTIME also go out as storage strings. Unlike the seasonal dates
                ' they have no initializer, so an unread time starts from the HourMinute default.
                objectValue = STARTTIME.ToStorageString
                returnItem.SetValueIfNotNull("STARTTIME", objectValue)

                objectValue = ENDTIME.ToStorageString
                returnItem.SetValueIfNotNull("ENDTIME", objectValue)

                ' STARTDATE is sent as its Nullable DateTime value, not as a storage string like
                ' the time and seasonal fields.
                objectValue = STARTDATE
                returnItem.SetValueIfNotNull("STARTDATE", objectValue)

                Return returnItem
            End Function

        End Class

        ''' <summary>
        ''' This class represents a row in the Constituency Datalist.
        ''' </summary>
        Public NotInheritable Class CONSTITUENCY_DATAITEM


            ''' <summary>
            ''' Returns the value of the ID property.
            ''' </summary>
            Public Property ID As Global.System.Nullable(Of Global.System.Guid)

            ''' <summary>
            ''' Returns the value of the CONSTITUENCYCODEID property.
            ''' </summary>
            Public Property CONSTITUENCYCODEID As Global.System.Nullable(Of Global.System.Guid)

            ''' <summary>
            ''' Returns the value of the DATEFROM property.
            ''' </summary>
            Public Property DATEFROM As Global.System.Nullable(Of Global.System.DateTime)

            ''' <summary>
            ''' Returns the value of the DATETO property.
            ''' </summary>
            Public Property DATETO As Global.System.Nullable(Of Global.System.DateTime)

            ''' <summary>
            ''' Returns the value of the SEQUENCE property.
            ''' </summary>
            Public Property SEQUENCE As Global.System.Nullable(Of Integer)

            ''' <summary>
            ''' Populates a new instance using information from the DataFormItem sent from the server.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                ' Fields are copied only when present in dfi; absent ones keep their current
                ' values, which is Nothing on a new instance.
                Dim dateValue As Global.System.Nullable(Of Global.System.DateTime)

                Dim objectValue As Object = Nothing
                Dim value As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim guidValue As Global.System.Guid = Global.System.Guid.Empty

                If (dfi.TryGetValueForPropertyAssignment("ID", guidValue)) Then
                    Me.ID = guidValue
                End If

                guidValue = Global.System.Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("CONSTITUENCYCODEID", guidValue)) Then
                    Me.CONSTITUENCYCODEID = guidValue
                End If

                ' DATEFROM and DATETO read through the same local. Each is assigned only when its
                ' own Try call returns True and otherwise stays as it was.
                If (dfi.TryGetValueForPropertyAssignment("DATEFROM", dateValue)) Then
                    Me.DATEFROM = dateValue
                End If

                If (dfi.TryGetValueForPropertyAssignment("DATETO", dateValue)) Then
                    Me.DATETO = dateValue
                End If

#Region "SEQUENCE"
                ' SEQUENCE takes the same string-or-typed path as in the phone row, because its
                ' value may come either way.
                objectValue = Nothing
                value = Nothing
                If dfi.TryGetValue("SEQUENCE", value) Then
                    If (Not value Is Nothing) Then
                        objectValue = value.Value
                        If (Not objectValue Is Nothing AndAlso Not objectValue Is Global.System.DBNull.Value) Then
                            If TypeOf objectValue Is String Then
                                Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CStr(objectValue))
                            Else
                                Me.SEQUENCE = CType(objectValue, Global.System.Nullable(Of Integer))
                            End If
                        End If
                    End If
                End If
#End Region

            End Sub

            ''' <summary>
            ''' Returns a data form item containing values for each field to be updated.
            ''' </summary>
            ''' <remarks>
            ''' The result of this method will be passed to save processors.
            ''' </remarks>
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                ' Only the non-null fields among ID, CONSTITUENCYCODEID, DATEFROM, DATETO and
                ' SEQUENCE go into the item.
                Dim returnItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
                Dim objectValue As Object = Nothing

                objectValue = ID
                returnItem.SetValueIfNotNull("ID", objectValue)

                objectValue = CONSTITUENCYCODEID
                returnItem.SetValueIfNotNull("CONSTITUENCYCODEID", objectValue)

                objectValue = DATEFROM
                returnItem.SetValueIfNotNull("DATEFROM", objectValue)

                objectValue = DATETO
                returnItem.SetValueIfNotNull("DATETO", objectValue)

                objectValue = SEQUENCE
                returnItem.SetValueIfNotNull("SEQUENCE", objectValue)

                Return returnItem
            End Function

        End Class

        ''' <summary>
        ''' This class represents a row in the Interests Datalist.
        ''' </summary>
        Public NotInheritable Class INTEREST_DATAITEM


            ''' <summary>
            ''' Returns the value of the ID property.
            ''' </summary>
            Public Property ID As Global.System.Nullable(Of Global.System.Guid)

            ''' <summary>
            ''' Returns the value of the CONSTITUENTINTERESTCODEID property.
            ''' </summary>
            Public Property CONSTITUENTINTERESTCODEID As Global.System.Nullable(Of Global.System.Guid)

            ''' <summary>
            ''' Returns the value of the NOTE property.
            ''' </summary>
            Public Property NOTE As String

            ''' <summary>
            ''' Populates a new instance using information from the DataFormItem sent from the server.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                ' ID, CONSTITUENTINTERESTCODEID and NOTE are copied only when present in dfi;
                ' absent ones stay as they were.
                Dim objectValue As Object = Nothing
                Dim value As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim stringValue As String = Nothing
                Dim guidValue As Global.System.Guid = Global.System.Guid.Empty

                If (dfi.TryGetValueForPropertyAssignment("ID", guidValue)) Then
                    Me.ID = guidValue
                End If

                guidValue = Global.System.Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("CONSTITUENTINTERESTCODEID", guidValue)) Then
                    Me.CONSTITUENTINTERESTCODEID = guidValue
                End If

                ' NOTE is reset to Nothing before the read, so the property changes only when the
                ' field is present.
                stringValue = Nothing
                If (dfi.TryGetValueForPropertyAssignment("NOTE", stringValue)) Then
                    Me.NOTE = stringValue
                End If

            End Sub

            ''' <summary>
            ''' Returns a data form item containing values for each field to be updated.
            ''' </summary>
            ''' <remarks>
            ''' The result of this method will be passed to save processors.
            ''' </remarks>
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                ' A NOTE of Nothing is left out of the item; any other string is passed as it
                ' stands.
                Dim returnItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
                Dim objectValue As Object = Nothing

                objectValue = ID
                returnItem.SetValueIfNotNull("ID", objectValue)

                objectValue = CONSTITUENTINTERESTCODEID
                returnItem.SetValueIfNotNull("CONSTITUENTINTERESTCODEID", objectValue)

                objectValue = NOTE
                returnItem.SetValueIfNotNull("NOTE", objectValue)

                Return returnItem
            End Function

        End Class

        ''' <summary>
        ''' This class represents a row in the Group Members Datalist.
        ''' </summary>
        Public NotInheritable Class GROUPMEMBERS_DATAITEM


            ''' <summary>
            ''' Returns the value of the CONSTITUENTID property.
            ''' </summary>
            Public Property CONSTITUENTID As Global.System.Nullable(Of Global.System.Guid)

            ''' <summary>
            ''' Returns the value of the ISPRIMARY property.
            ''' </summary>
            Public Property ISPRIMARY As Global.System.Nullable(Of Boolean)

            ''' <summary>
            ''' Populates a new instance using information from the DataFormItem sent from the server.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                ' Group member rows carry no ID field; CONSTITUENTID is the only identifier read,
                ' and ISPRIMARY stays Nothing when absent.
                Dim objectValue As Object = Nothing
                Dim value As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim guidValue As Global.System.Guid = Global.System.Guid.Empty

                If (dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", guidValue)) Then
                    Me.CONSTITUENTID = guidValue
                End If

                Dim booleanValue As Boolean
                booleanValue = False
                If (dfi.TryGetValueForPropertyAssignment("ISPRIMARY", booleanValue)) Then
                    Me.ISPRIMARY = booleanValue
                End If

            End Sub

            ''' <summary>
            ''' Returns a data form item containing values for each field to be updated.
            ''' </summary>
            ''' <remarks>
            ''' The result of this method will be passed to save processors.
            ''' </remarks>
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                ' The item holds at most CONSTITUENTID and ISPRIMARY, since this row has no other
                ' fields.
                Dim returnItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
                Dim objectValue As Object = Nothing

                objectValue = CONSTITUENTID
                returnItem.SetValueIfNotNull("CONSTITUENTID", objectValue)

                objectValue = ISPRIMARY
                returnItem.SetValueIfNotNull("ISPRIMARY", objectValue)

                Return returnItem
            End Function

        End Class

        ''' <summary>
        ''' This class represents a row in the Affiliated Additional Information Datalist.
        ''' </summary>
        Public NotInheritable Class AFFILIATEDADDITIONALINFORMATION_DATAITEM


            ''' <summary>
            ''' Returns the value of the ID property.
            ''' </summary>
            Public Property ID As Global.System.Nullable(Of Global.System.Guid)

            ''' <summary>
            ''' Returns the value of the ACADEMICCATALOGCOLLEGEID property.
            ''' </summary>
            Public Property ACADEMICCATALOGCOLLEGEID As Global.System.Nullable(Of Global.System.Guid)

            ''' <summary>
            ''' Returns the value of the ACADEMICCATALOGDIVISIONID property.
            ''' </summary>
            Public Property ACADEMICCATALOGDIVISIONID As Global.System.Nullable(Of Global.System.Guid)

            ''' <summary>
            ''' Returns the value of the ACADEMICCATALOGDEPARTMENTID property.
            ''' </summary>
            Public Property ACADEMICCATALOGDEPARTMENTID As Global.System.Nullable(Of Global.System.Guid)

            ''' <summary>
            ''' Returns the value of the ACADEMICCATALOGSUBDEPARTMENTID property.
            ''' </summary>
            Public Property ACADEMICCATALOGSUBDEPARTMENTID As Global.System.Nullable(Of Global.System.Guid)

            ''' <summary>
            ''' Returns the value of the ACADEMICCATALOGDEGREETYPEID property.
            ''' </summary>
            Public Property ACADEMICCATALOGDEGREETYPEID As Global.System.Nullable(Of Global.System.Guid)

            ''' <summary>
            ''' Populates a new instance using information from the DataFormItem sent from the server.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                ' The six IDs are read independently of each other. No field's read depends on
                ' another, and each absent one keeps its current value.
                Dim objectValue As Object = Nothing
                Dim value As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim guidValue As Global.System.Guid = Global.System.Guid.Empty

                If (dfi.TryGetValueForPropertyAssignment("ID", guidValue)) Then
                    Me.ID = guidValue
                End If

                guidValue = Global.System.Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGCOLLEGEID", guidValue)) Then
                    Me.ACADEMICCATALOGCOLLEGEID = guidValue
                End If

                guidValue = Global.System.Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGDIVISIONID", guidValue)) Then
                    Me.ACADEMICCATALOGDIVISIONID = guidValue
                End If

                guidValue = Global.System.Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGDEPARTMENTID", guidValue)) Then
                    Me.ACADEMICCATALOGDEPARTMENTID = guidValue
                End If

                guidValue = Global.System.Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGSUBDEPARTMENTID", guidValue)) Then
                    Me.ACADEMICCATALOGSUBDEPARTMENTID = guidValue
                End If

                guidValue = Global.System.Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGDEGREETYPEID", guidValue)) Then
                    Me.ACADEMICCATALOGDEGREETYPEID = guidValue
                End If

            End Sub

            ''' <summary>
            ''' Returns a data form item containing values for each field to be updated.
            ''' </summary>
            ''' <remarks>
            ''' The result of this method will be passed to save processors.
            ''' </remarks>
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                ' Each academic catalog ID is sent only when set, so a partly filled row sends
                ' only the levels it has.
                Dim returnItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
                Dim objectValue As Object = Nothing

                objectValue = ID
                returnItem.SetValueIfNotNull("ID", objectValue)

                objectValue = ACADEMICCATALOGCOLLEGEID
                returnItem.SetValueIfNotNull("ACADEMICCATALOGCOLLEGEID", objectValue)

                objectValue = ACADEMICCATALOGDIVISIONID
                returnItem.SetValueIfNotNull("ACADEMICCATALOGDIVISIONID", objectValue)

                objectValue = ACADEMICCATALOGDEPARTMENTID
                returnItem.SetValueIfNotNull("ACADEMICCATALOGDEPARTMENTID", objectValue)

                objectValue = ACADEMICCATALOGSUBDEPARTMENTID
                returnItem.SetValueIfNotNull("ACADEMICCATALOGSUBDEPARTMENTID", objectValue)

                objectValue = ACADEMICCATALOGDEGREETYPEID
                returnItem.SetValueIfNotNull("ACADEMICCATALOGDEGREETYPEID", objectValue)

                Return returnItem
            End Function

        End Class

        ''' <summary>
        ''' This class represents a row in the Unaffiliated Additional Information Datalist.
        ''' </summary>
        Public NotInheritable Class UNAFFILIATEDADDITIONALINFORMATION_DATAITEM


            ''' <summary>
            ''' Returns the value of the ID property.
            ''' </summary>
            Public Property ID As Global.System.Nullable(Of Global.System.Guid)

            ''' <summary>
            ''' Returns the value of the EDUCATIONALCOLLEGECODEID property.
            ''' </summary>
            Public Property EDUCATIONALCOLLEGECODEID As Global.System.Nullable(Of Global.System.Guid)

            ''' <summary>
            ''' Returns the value of the EDUCATIONALDIVISIONCODEID property.
            ''' </summary>
            Public Property EDUCATIONALDIVISIONCODEID As Global.System.Nullable(Of Global.System.Guid)

            ''' <summary>
            ''' Returns the value of the EDUCATIONALDEPARTMENTCODEID property.
            ''' </summary>
            Public Property EDUCATIONALDEPARTMENTCODEID As Global.System.Nullable(Of Global.System.Guid)

            ''' <summary>
            ''' Returns the value of the EDUCATIONALSUBDEPARTMENTCODEID property.
            ''' </summary>
            Public Property EDUCATIONALSUBDEPARTMENTCODEID As Global.System.Nullable(Of Global.System.Guid)

            ''' <summary>
            ''' Returns the value of the EDUCATIONALDEGREETYPECODEID property.
            ''' </summary>
            Public Property EDUCATIONALDEGREETYPECODEID As Global.System.Nullable(Of Global.System.Guid)

            ''' <summary>
            ''' Populates a new instance using information from the DataFormItem sent from the server.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                ' The six code IDs are read independently, each only when present in dfi. The
                ' shared guidValue is reset between reads.
                Dim objectValue As Object = Nothing
                Dim value As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim guidValue As Global.System.Guid = Global.System.Guid.Empty

                If (dfi.TryGetValueForPropertyAssignment("ID", guidValue)) Then
                    Me.ID = guidValue
                End If

                guidValue = Global.System.Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALCOLLEGECODEID", guidValue)) Then
                    Me.EDUCATIONALCOLLEGECODEID = guidValue
                End If

                guidValue = Global.System.Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALDIVISIONCODEID", guidValue)) Then
                    Me.EDUCATIONALDIVISIONCODEID = guidValue
                End If

                guidValue = Global.System.Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALDEPARTMENTCODEID", guidValue)) Then
                    Me.EDUCATIONALDEPARTMENTCODEID = guidValue
                End If

                guidValue = Global.System.Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALSUBDEPARTMENTCODEID", guidValue)) Then
                    Me.EDUCATIONALSUBDEPARTMENTCODEID = guidValue
                End If

                guidValue = Global.System.Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALDEGREETYPECODEID", guidValue)) Then
                    Me.EDUCATIONALDEGREETYPECODEID = guidValue
                End If

            End Sub

            ''' <summary>
            ''' Returns a data form item containing values for each field to be updated.
            ''' </summary>
            ''' <remarks>
            ''' The result of this method will be passed to save processors.
            ''' </remarks>
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                ' Each code ID is sent only when set, so a partly filled row sends only the codes
                ' it has.
                Dim returnItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
                Dim objectValue As Object = Nothing

                objectValue = ID
                returnItem.SetValueIfNotNull("ID", objectValue)

                objectValue = EDUCATIONALCOLLEGECODEID
                returnItem.SetValueIfNotNull("EDUCATIONALCOLLEGECODEID", objectValue)

                objectValue = EDUCATIONALDIVISIONCODEID
                returnItem.SetValueIfNotNull("EDUCATIONALDIVISIONCODEID", objectValue)

                objectValue = EDUCATIONALDEPARTMENTCODEID
                returnItem.SetValueIfNotNull("EDUCATIONALDEPARTMENTCODEID", objectValue)

                objectValue = EDUCATIONALSUBDEPARTMENTCODEID
                returnItem.SetValueIfNotNull("EDUCATIONALSUBDEPARTMENTCODEID", objectValue)

                objectValue = EDUCATIONALDEGREETYPECODEID
                returnItem.SetValueIfNotNull("EDUCATIONALDEGREETYPECODEID", objectValue)

                Return returnItem
            End Function

        End Class


    End Class

End Namespace
