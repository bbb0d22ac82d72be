' Holds the values of one constituent attribute edit form and converts them to and from the
' DataFormItem name/value container used by the data form services. Every load route (a load
' reply, a DataFormItem, XML text, or a base-class call of SetValuesFromDataFormItem with an item)
' funnels into SetValues. SetValues copies a field only when the item yields a usable value, so
' fields absent from the item keep what the instance already held. Saving goes the other way,
' through ToDataFormItem and BuildDataFormItemForSave, which write back only the editable value
' fields. DataFormInstanceID ties the data to the SpecId exposed by ConstituentAttributeEditForm2.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.ConstituentAttribute
    ''' <summary>
    '''   The data form data for the ConstituentAttribute.EditForm2 data form.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentAttributeEditForm2Data
        Inherits EditFormData

        ''' <summary>
        ''' The backing fields start as Nothing, except the boolean enum, which starts as No.
        ''' SetValues fills only those the incoming item supplies. Display and lookup fields such as
        ''' HEADERCAPTION, ATTRIBUTECATEGORYID and DATATYPECODE are read in but never written out on
        ''' save.
        ''' </summary>
        Private _HEADERCAPTION As String
        Private _ATTRIBUTECATEGORYDESCRIPTION As String
        Private _ATTRIBUTECATEGORYID As System.Nullable(Of System.Guid)
        Private _DATATYPECODE As System.Nullable(Of Integer)
        Private _STRINGVALUE As String
        Private _NUMBERVALUE As System.Nullable(Of Integer)
        Private _MONEYVALUE As System.Nullable(Of Decimal)
        Private _DATEVALUE As System.Nullable(Of Date)
        ''' <summary>
        ''' Unlike the other value fields this is not nullable. It therefore defaults to No (0) and
        ''' is always written on save, even when it was never set.
        ''' </summary>
        Private _BOOLEANVALUE As BOOLEANVALUEVALUES
        Private _CODETABLEVALUE As System.Nullable(Of System.Guid)
        ''' <summary>
        ''' FuzzyDate and HourMinute values load from either an object or a storage string, and they
        ''' are saved as storage strings through ToStorageString.
        ''' </summary>
        Private _FUZZYDATEVALUE As FuzzyDate
        Private _CONSTITUENTIDVALUE As System.Nullable(Of System.Guid)
        Private _HOURMINUTEVALUE As HourMinute
        Private _MEMOVALUE As String
        Private _COMMENT As String
        Private _CONSTITUENTSEARCHLISTCATALOGID As System.Nullable(Of System.Guid)
        Private _CODETABLENAME As String
        Private _STARTDATE As System.Nullable(Of Date)
        Private _ENDDATE As System.Nullable(Of Date)
        Private _CURRENCYID As System.Nullable(Of System.Guid)
        Private _TRANSACTIONCURRENCYID As System.Nullable(Of System.Guid)
        Private _BASECURRENCYID As System.Nullable(Of System.Guid)

        ''' Creates a new instance of ConstituentAttributeEditForm2Data
        Public Sub New()
            ' CType(Nothing, String) makes the call bind to the base constructor that takes a
            ' string record ID, passing Nothing as that ID.
            MyBase.New(CType(Nothing, String))
        End Sub

        ''' <summary>
        ''' The record ID is taken from the request, so request must not be Nothing or reading
        ''' RecordID throws. A missing reply or reply item is tolerated and leaves every field at
        ''' its default.
        ''' </summary>
        Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            MyBase.New(request.RecordID)
            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
                SetValues(reply.DataFormItem)
            End If
        End Sub

        ''' Creates a new instance of ConstituentAttributeEditForm2Data
        Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' A Nothing item is skipped, which gives an instance with all fields at their
            ' defaults.
            MyBase.New()
            If dfi IsNot Nothing Then
                SetValues(dfi)
            End If
        End Sub

        ''' Creates a new instance of ConstituentAttributeEditForm2Data
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New()
            ' Hands the XML text to the string overload of SetValuesFromDataFormItem inherited
            ' from EditFormData, rather than calling SetValues directly.
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        Public Property HEADERCAPTION() As String
            Get
                Return _HEADERCAPTION
            End Get
            Set(ByVal value As String)
                _HEADERCAPTION = value
            End Set
        End Property

        Public Property ATTRIBUTECATEGORYDESCRIPTION() As String
            Get
                Return _ATTRIBUTECATEGORYDESCRIPTION
            End Get
            Set(ByVal value As String)
                _ATTRIBUTECATEGORYDESCRIPTION = value
            End Set
        End Property

        Public Property ATTRIBUTECATEGORYID() As System.Nullable(Of System.Guid)
            Get
                Return _ATTRIBUTECATEGORYID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _ATTRIBUTECATEGORYID = value
            End Set
        End Property

        Public Property DATATYPECODE() As System.Nullable(Of Integer)
            Get
                Return _DATATYPECODE
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                _DATATYPECODE = value
            End Set
        End Property

        Public Property STRINGVALUE() As String
            Get
                Return _STRINGVALUE
            End Get
            Set(ByVal value As String)
                _STRINGVALUE = value
            End Set
        End Property

        Public Property NUMBERVALUE() As System.Nullable(Of Integer)
            Get
                Return _NUMBERVALUE
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                _NUMBERVALUE = value
            End Set
        End Property

        Public Property MONEYVALUE() As System.Nullable(Of Decimal)
            Get
                Return _MONEYVALUE
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                _MONEYVALUE = value
            End Set
        End Property

        Public Property DATEVALUE() As System.Nullable(Of Date)
            Get
                Return _DATEVALUE
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                _DATEVALUE = value
            End Set
        End Property

        Public Property BOOLEANVALUE() As BOOLEANVALUEVALUES
            Get
                Return _BOOLEANVALUE
            End Get
            Set(ByVal value As BOOLEANVALUEVALUES)
                _BOOLEANVALUE = value
            End Set
        End Property

        Public Property CODETABLEVALUE() As System.Nullable(Of System.Guid)
            Get
                Return _CODETABLEVALUE
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _CODETABLEVALUE = value
            End Set
        End Property

        Public Property FUZZYDATEVALUE() As FuzzyDate
            Get
                Return _FUZZYDATEVALUE
            End Get
            Set(ByVal value As FuzzyDate)
                _FUZZYDATEVALUE = value
            End Set
        End Property

        Public Property CONSTITUENTIDVALUE() As System.Nullable(Of System.Guid)
            Get
                Return _CONSTITUENTIDVALUE
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _CONSTITUENTIDVALUE = value
            End Set
        End Property

        Public Property HOURMINUTEVALUE() As HourMinute
            Get
                Return _HOURMINUTEVALUE
            End Get
            Set(ByVal value As HourMinute)
                _HOURMINUTEVALUE = value
            End Set
        End Property

        Public Property MEMOVALUE() As String
            Get
                Return _MEMOVALUE
            End Get
            Set(ByVal value As String)
                _MEMOVALUE = value
            End Set
        End Property

        Public Property COMMENT() As String
            Get
                Return _COMMENT
            End Get
            Set(ByVal value As String)
                _COMMENT = value
            End Set
        End Property

        Public Property CONSTITUENTSEARCHLISTCATALOGID() As System.Nullable(Of System.Guid)
            Get
                Return _CONSTITUENTSEARCHLISTCATALOGID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _CONSTITUENTSEARCHLISTCATALOGID = value
            End Set
        End Property

        Public Property CODETABLENAME() As String
            Get
                Return _CODETABLENAME
            End Get
            Set(ByVal value As String)
                _CODETABLENAME = value
            End Set
        End Property

        Public Property STARTDATE() As System.Nullable(Of Date)
            Get
                Return _STARTDATE
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                _STARTDATE = value
            End Set
        End Property

        Public Property ENDDATE() As System.Nullable(Of Date)
            Get
                Return _ENDDATE
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                _ENDDATE = value
            End Set
        End Property

        Public Property CURRENCYID() As System.Nullable(Of System.Guid)
            Get
                Return _CURRENCYID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _CURRENCYID = value
            End Set
        End Property

        Public Property TRANSACTIONCURRENCYID() As System.Nullable(Of System.Guid)
            Get
                Return _TRANSACTIONCURRENCYID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _TRANSACTIONCURRENCYID = value
            End Set
        End Property

        Public Property BASECURRENCYID() As System.Nullable(Of System.Guid)
            Get
                Return _BASECURRENCYID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _BASECURRENCYID = value
            End Set
        End Property

        ''' <summary>
        ''' Identifies the form by the SpecId exposed on ConstituentAttributeEditForm2 rather than
        ''' by a value kept on this instance.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                Return ConstituentAttributeEditForm2.SpecId
            End Get
        End Property

        ''' <summary>
        ''' The save path. The returned item is built fresh from the current property values, so
        ''' nothing from the loaded item carries over unless it was copied into a property.
        ''' </summary>
        Public Overrides Function ToDataFormItem() As DataFormItem
            Return BuildDataFormItemForSave()
        End Function

        ''' Sets all fields from the data form item.
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' Each lookup below follows the same rule: a property is assigned only when the item
            ' reports the field, so a field missing from the item leaves the property unchanged
            ' rather than clearing it. The scratch variables are reset before each lookup so each
            ' one starts from Nothing or Guid.Empty.
            Dim strValue As String

            Dim objValue As Object = Nothing
            Dim dff As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing

            strValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("HEADERCAPTION", strValue)) Then
                Me.HEADERCAPTION = strValue
            End If

            strValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("ATTRIBUTECATEGORYDESCRIPTION", strValue)) Then
                Me.ATTRIBUTECATEGORYDESCRIPTION = strValue
            End If

            Dim guidValue As System.Guid = System.Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("ATTRIBUTECATEGORYID", guidValue)) Then
                Me.ATTRIBUTECATEGORYID = guidValue
            End If

            ' Numeric and composite fields go through TryGetValue and the raw field value. Nothing
            ' or DBNull is skipped, and a string is parsed by the DataListUtility converter for
            ' the target type. Any other object is assigned as is and converted at run time to the
            ' property type; for example, a boxed Integer 4 gives DATATYPECODE = 4.
            objValue = Nothing
            dff = Nothing
            If (dfi.TryGetValue("DATATYPECODE", dff)) Then
                If dff IsNot Nothing Then
                    objValue = dff.Value
                    If (objValue IsNot Nothing AndAlso objValue IsNot System.DBNull.Value) Then
                        If (TypeOf (objValue) Is String) Then
                            Me.DATATYPECODE = DataListUtility.DataListStringValueToInt(CType(objValue, String))
                        Else
                            Me.DATATYPECODE = objValue
                        End If
                    End If
                End If
            End If

            strValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("STRINGVALUE", strValue)) Then
                Me.STRINGVALUE = strValue
            End If

            objValue = Nothing
            dff = Nothing
            If (dfi.TryGetValue("NUMBERVALUE", dff)) Then
                If dff IsNot Nothing Then
                    objValue = dff.Value
                    If (objValue IsNot Nothing AndAlso objValue IsNot System.DBNull.Value) Then
                        If (TypeOf (objValue) Is String) Then
                            Me.NUMBERVALUE = DataListUtility.DataListStringValueToInt(CType(objValue, String))
                        Else
                            Me.NUMBERVALUE = objValue
                        End If
                    End If
                End If
            End If

            objValue = Nothing
            dff = Nothing
            ' Same pattern for the decimal amount. A string is parsed by DataListStringValueToDec,
            ' so the rules for text amounts live in that helper, not here.
            If (dfi.TryGetValue("MONEYVALUE", dff)) Then
                If dff IsNot Nothing Then
                    objValue = dff.Value
                    If (objValue IsNot Nothing AndAlso objValue IsNot System.DBNull.Value) Then
                        If (TypeOf (objValue) Is String) Then
                            Me.MONEYVALUE = DataListUtility.DataListStringValueToDec(CType(objValue, String))
                        Else
                            Me.MONEYVALUE = objValue
                        End If
                    End If
                End If
            End If

            ' A Nullable(Of Date) output variable selects the lookup overload for nullable dates.
            Dim dtValue As System.Nullable(Of Date)
            If (dfi.TryGetValueForPropertyAssignment("DATEVALUE", dtValue)) Then
                Me.DATEVALUE = dtValue
            End If

            ' The yes/no value arrives as a Byte and is cast straight to BOOLEANVALUEVALUES: 0
            ' gives No and 1 gives Yes. Any other byte, say 2, becomes an enum value with no name,
            ' because the cast does not check range.
            Dim byteValue As Byte = 0
            If (dfi.TryGetValueForPropertyAssignment("BOOLEANVALUE", byteValue)) Then
                Me.BOOLEANVALUE = CType(byteValue, BOOLEANVALUEVALUES)
            End If

            guidValue = System.Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("CODETABLEVALUE", guidValue)) Then
                Me.CODETABLEVALUE = guidValue
            End If

            objValue = Nothing
            dff = Nothing
            ' Fuzzy dates may arrive as a storage string, which DataListStringValueToFuzzyDate
            ' parses, or as an already built object, which is assigned directly.
            If (dfi.TryGetValue("FUZZYDATEVALUE", dff)) Then
                If dff IsNot Nothing Then
                    objValue = dff.Value
                    If (objValue IsNot Nothing AndAlso objValue IsNot System.DBNull.Value) Then
                        If (TypeOf (objValue) Is String) Then
                            Me.FUZZYDATEVALUE = DataListUtility.DataListStringValueToFuzzyDate(CType(objValue, String))
                        Else
                            Me.FUZZYDATEVALUE = objValue
                        End If
                    End If
                End If
            End If

            guidValue = System.Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("CONSTITUENTIDVALUE", guidValue)) Then
                Me.CONSTITUENTIDVALUE = guidValue
            End If

            objValue = Nothing
            dff = Nothing
            ' HourMinute follows the same string-or-object rule, with
            ' DataListStringValueToHourMinute handling the text form.
            If (dfi.TryGetValue("HOURMINUTEVALUE", dff)) Then
                If dff IsNot Nothing Then
                    objValue = dff.Value
                    If (objValue IsNot Nothing AndAlso objValue IsNot System.DBNull.Value) Then
                        If (TypeOf (objValue) Is String) Then
                            Me.HOURMINUTEVALUE = DataListUtility.DataListStringValueToHourMinute(CType(objValue, String))
                        Else
                            Me.HOURMINUTEVALUE = objValue
                        End If
                    End If
                End If
            End If

            strValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("MEMOVALUE", strValue)) Then
                Me.MEMOVALUE = strValue
            End If

            strValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("COMMENT", strValue)) Then
                Me.COMMENT = strValue
            End If

            guidValue = System.Guid.Empty
            ' This ID, CODETABLENAME, TRANSACTIONCURRENCYID and BASECURRENCYID are read here but
            ' have no matching write in BuildDataFormItemForSave, so edits to them stay on this
            ' instance.
            If (dfi.TryGetValueForPropertyAssignment("CONSTITUENTSEARCHLISTCATALOGID", guidValue)) Then
                Me.CONSTITUENTSEARCHLISTCATALOGID = guidValue
            End If

            strValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("CODETABLENAME", strValue)) Then
                Me.CODETABLENAME = strValue
            End If

            If (dfi.TryGetValueForPropertyAssignment("STARTDATE", dtValue)) Then
                Me.STARTDATE = dtValue
            End If

            If (dfi.TryGetValueForPropertyAssignment("ENDDATE", dtValue)) Then
                Me.ENDDATE = dtValue
            End If

            guidValue = System.Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("CURRENCYID", guidValue)) Then
                Me.CURRENCYID = guidValue
            End If

            guidValue = System.Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("TRANSACTIONCURRENCYID", guidValue)) Then
                Me.TRANSACTIONCURRENCYID = guidValue
            End If

            guidValue = System.Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("BASECURRENCYID", guidValue)) Then
                Me.BASECURRENCYID = guidValue
            End If

        End Sub

        ''' Builds a DataFormItem from the current values.
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' Starts from an empty item, so only the fields written below appear in the save item.
            ' A Nullable with no value boxes to Nothing when assigned to objValue, which lets
            ' SetValueIfNotNull tell an unset field from a set one.
            Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

            Dim objValue As Object = Nothing

            objValue = Me.STRINGVALUE
            dfi.SetValueIfNotNull("STRINGVALUE", objValue)

            objValue = Me.NUMBERVALUE
            dfi.SetValueIfNotNull("NUMBERVALUE", objValue)

            objValue = Me.MONEYVALUE
            dfi.SetValueIfNotNull("MONEYVALUE", objValue)

            objValue = Me.DATEVALUE
            dfi.SetValueIfNotNull("DATEVALUE", objValue)

            ' BOOLEANVALUE is an enum and is never Nothing once boxed, so this field is sent every
            ' time, as No when it was never set.
            objValue = Me.BOOLEANVALUE
            dfi.SetValueIfNotNull("BOOLEANVALUE", objValue)

            objValue = Me.CODETABLEVALUE
            dfi.SetValueIfNotNull("CODETABLEVALUE", objValue)

            ' Fuzzy date and time values are sent as storage strings. On load, a string value is
            ' parsed by the matching DataListUtility converter.
            objValue = Me.FUZZYDATEVALUE.ToStorageString()
            dfi.SetValueIfNotNull("FUZZYDATEVALUE", objValue)

            objValue = Me.CONSTITUENTIDVALUE
            dfi.SetValueIfNotNull("CONSTITUENTIDVALUE", objValue)

            objValue = Me.HOURMINUTEVALUE.ToStorageString()
            dfi.SetValueIfNotNull("HOURMINUTEVALUE", objValue)

            objValue = Me.MEMOVALUE
            dfi.SetValueIfNotNull("MEMOVALUE", objValue)

            objValue = Me.COMMENT
            dfi.SetValueIfNotNull("COMMENT", objValue)

            objValue = Me.STARTDATE
            dfi.SetValueIfNotNull("STARTDATE", objValue)

            objValue = Me.ENDDATE
            dfi.SetValueIfNotNull("ENDDATE", objValue)

            ' CURRENCYID is the only currency ID written; TRANSACTIONCURRENCYID and BASECURRENCYID
            ' are not part of the save item.
            objValue = Me.CURRENCYID
            dfi.SetValueIfNotNull("CURRENCYID", objValue)

            Return dfi
        End Function

        ''' <summary>
        ''' Base-class loads that pass a DataFormItem use the same field mapping as the
        ''' constructors, through SetValues.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            SetValues(dataFormItem)
        End Sub

        ''' <summary>
        ''' Numeric codes for the yes/no field, matched to the Byte read in SetValues: 0 is No and 1
        ''' is Yes.
        ''' </summary>
        Public Enum BOOLEANVALUEVALUES As Integer
            No = 0
            Yes = 1
        End Enum

    End Class
End Namespace
