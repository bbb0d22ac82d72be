' Holds the fields of the constituent interaction attribute edit form and converts them to and
' from a DataFormItem. The reply and item constructors fill the properties through SetValues,
' which accepts each field as a typed value. Numbers, money, fuzzy dates and hour-minute values
' may also arrive as strings, which DataListUtility parses. BuildDataFormItemForSave, reached
' through ToDataFormItem, writes back only the value, comment, date range and currency fields, so
' the header and category fields loaded here are not sent on save. DataFormInstanceID ties the
' object to ConstituentInteractionAttributeEditDataForm.SpecId.
Option Strict On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.ConstituentInteractionAttribute
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class ConstituentInteractionAttributeEditDataFormData
		Inherits EditFormData

        ''' <summary>
        ''' Codes for BOOLEANVALUE: a loaded byte of 1 becomes Yes and 0 becomes No.
        ''' </summary>
        Public Enum BOOLEANVALUEVALUES As Integer
            No = 0
            Yes = 1
        End Enum

        Public Sub New()
            MyBase.New(Nothing)
        End Sub

        ''' <summary>
        ''' Keeps the request's record ID even if the reply carries no item, in which case the
        ''' fields stay at their defaults.
        ''' </summary>
        Friend Sub New(reply As ServiceProxy.DataFormLoadReply, request As ServiceProxy.DataFormLoadRequest)
            MyBase.New(request.RecordID)
            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub

        Public Sub New(dfi As DataFormItem)
            If dfi IsNot Nothing Then
                Me.SetValues(dfi)
            End If
        End Sub

        Public Sub New(dataFormItemXml As String)
            MyBase.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        Public Property HEADERCAPTION As String
        Public Property ATTRIBUTECATEGORYDESCRIPTION As String
        Public Property ATTRIBUTECATEGORYID As Guid?
        Public Property DATATYPECODE As Integer?
        Public Property STRINGVALUE As String
        Public Property NUMBERVALUE As Integer?
        Public Property MONEYVALUE As Decimal?
        Public Property DATEVALUE As Date?
        ''' <summary>
        ''' This property is not nullable, so it defaults to No and always holds a value, unlike the
        ''' nullable fields around it.
        ''' </summary>
        Public Property BOOLEANVALUE As BOOLEANVALUEVALUES
        Public Property CODETABLEVALUE As Guid?
        Public Property FUZZYDATEVALUE As FuzzyDate
        Public Property CONSTITUENTIDVALUE As Guid?
        Public Property HOURMINUTEVALUE As HourMinute
        Public Property MEMOVALUE As String
        Public Property [COMMENT] As String
        Public Property CONSTITUENTSEARCHLISTCATALOGID As Guid?
        Public Property CODETABLENAME As String
        Public Property STARTDATE As Date?
        Public Property ENDDATE As Date?
        Public Property CURRENCYID As Guid?
        Public Property TRANSACTIONCURRENCYID As Guid?
        Public Property BASECURRENCYID As Guid?

		''' <summary>
		''' Returns the attribute form's shared SpecId so the data object and its form class name
		''' the same spec.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID As Guid
			Get
                Return ConstituentInteractionAttributeEditDataForm.SpecId
			End Get
		End Property

		Public Overrides Function ToDataFormItem() As DataFormItem
			Return BuildDataFormItemForSave()
		End Function

        ''' <summary>
        ''' Fills each property from dfi only when that field is reported present, and absent fields
        ''' keep their current values. TryGetValueForPropertyAssignment converts the fields it
        ''' reads. The raw-value blocks handle the string form and the typed form themselves.
        ''' </summary>
        Friend Sub SetValues(dfi As DataFormItem)
            Dim value As Object = Nothing
            Dim fieldValue As DataFormFieldValue = Nothing
            Dim stringValue As String = Nothing

            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("HEADERCAPTION", stringValue) Then
                HEADERCAPTION = stringValue
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ATTRIBUTECATEGORYDESCRIPTION", stringValue) Then
                ATTRIBUTECATEGORYDESCRIPTION = stringValue
            End If
            Dim guidValue As Guid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ATTRIBUTECATEGORYID", guidValue) Then
                ATTRIBUTECATEGORYID = guidValue
            End If
            value = Nothing
            fieldValue = Nothing
            ' DATATYPECODE may come as text, parsed by DataListStringValueToInt, or as a boxed
            ' number cast to Integer?. Nothing or DBNull leaves the property unchanged.
            If dfi.TryGetValue("DATATYPECODE", fieldValue) Then
                If fieldValue IsNot Nothing Then
                    value = fieldValue.Value
                    If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                        If TypeOf value Is String Then
                            DATATYPECODE = DataListUtility.DataListStringValueToInt(DirectCast(value, String))
                        Else
                            Me.DATATYPECODE = CType(value, Integer?)
                        End If
                    End If
                End If
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("STRINGVALUE", stringValue) Then
                STRINGVALUE = stringValue
            End If
            value = Nothing
            fieldValue = Nothing
            ' Uses the same text-or-typed pattern as DATATYPECODE, producing an Integer?.
            If dfi.TryGetValue("NUMBERVALUE", fieldValue) Then
                If fieldValue IsNot Nothing Then
                    value = fieldValue.Value
                    If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                        If TypeOf value Is String Then
                            NUMBERVALUE = DataListUtility.DataListStringValueToInt(DirectCast(value, String))
                        Else
                            Me.NUMBERVALUE = CType(value, Integer?)
                        End If
                    End If
                End If
            End If
            value = Nothing
            fieldValue = Nothing
            ' Uses the same pattern, but DataListStringValueToDec parses text input and typed
            ' input is cast to Decimal?.
            If dfi.TryGetValue("MONEYVALUE", fieldValue) Then
                If fieldValue IsNot Nothing Then
                    value = fieldValue.Value
                    If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                        If TypeOf value Is String Then
                            MONEYVALUE = DataListUtility.DataListStringValueToDec(DirectCast(value, String))
                        Else
                            Me.MONEYVALUE = CType(value, Decimal?)
                        End If
                    End If
                End If
            End If
            Dim dateValue As Date? = Nothing
            If dfi.TryGetValueForPropertyAssignment("DATEVALUE", dateValue) Then
                DATEVALUE = dateValue
            End If
            ' The flag is read as a Byte and cast to the enum, so a stored 1 yields
            ' BOOLEANVALUEVALUES.Yes and a stored 0 yields No.
            Dim eBooleanValue As Byte = 0
            If dfi.TryGetValueForPropertyAssignment("BOOLEANVALUE", eBooleanValue) Then
                BOOLEANVALUE = CType(eBooleanValue, BOOLEANVALUEVALUES)
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("CODETABLEVALUE", guidValue) Then
                CODETABLEVALUE = guidValue
            End If
            value = Nothing
            fieldValue = Nothing
            ' A fuzzy date arrives either as a storage string, parsed by
            ' DataListStringValueToFuzzyDate, or already as a FuzzyDate.
            If dfi.TryGetValue("FUZZYDATEVALUE", fieldValue) Then
                If fieldValue IsNot Nothing Then
                    value = fieldValue.Value
                    If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                        If TypeOf value Is String Then
                            FUZZYDATEVALUE = DataListUtility.DataListStringValueToFuzzyDate(DirectCast(value, String))
                        Else
                            Me.FUZZYDATEVALUE = CType(value, FuzzyDate)
                        End If
                    End If
                End If
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTIDVALUE", guidValue) Then
                CONSTITUENTIDVALUE = guidValue
            End If
            value = Nothing
            fieldValue = Nothing
            ' An hour-minute value arrives either as a string, parsed by
            ' DataListStringValueToHourMinute, or already as an HourMinute.
            If dfi.TryGetValue("HOURMINUTEVALUE", fieldValue) Then
                If fieldValue IsNot Nothing Then
                    value = fieldValue.Value
                    If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                        If TypeOf value Is String Then
                            HOURMINUTEVALUE = DataListUtility.DataListStringValueToHourMinute(DirectCast(value, String))
                        Else
                            Me.HOURMINUTEVALUE = CType(value, HourMinute)
                        End If
                    End If
                End If
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("MEMOVALUE", stringValue) Then
                MEMOVALUE = stringValue
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("COMMENT", stringValue) Then
                [COMMENT] = stringValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTSEARCHLISTCATALOGID", guidValue) Then
                CONSTITUENTSEARCHLISTCATALOGID = guidValue
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("CODETABLENAME", stringValue) Then
                CODETABLENAME = stringValue
            End If
            If dfi.TryGetValueForPropertyAssignment("STARTDATE", dateValue) Then
                STARTDATE = dateValue
            End If
            If dfi.TryGetValueForPropertyAssignment("ENDDATE", dateValue) Then
                ENDDATE = dateValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("CURRENCYID", guidValue) Then
                CURRENCYID = guidValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("TRANSACTIONCURRENCYID", guidValue) Then
                TRANSACTIONCURRENCYID = guidValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("BASECURRENCYID", guidValue) Then
                BASECURRENCYID = guidValue
            End If
        End Sub

        ''' <summary>
        ''' Builds a new item holding only STRINGVALUE through MEMOVALUE, COMMENT, STARTDATE,
        ''' ENDDATE and CURRENCYID. Each property is boxed into value, so an unset nullable becomes
        ''' Nothing before SetValueIfNotNull is called.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dataFormItemToSave As New DataFormItem
            Dim value As Object = Nothing
            value = STRINGVALUE
            dataFormItemToSave.SetValueIfNotNull("STRINGVALUE", value)
            value = NUMBERVALUE
            dataFormItemToSave.SetValueIfNotNull("NUMBERVALUE", value)
            value = MONEYVALUE
            dataFormItemToSave.SetValueIfNotNull("MONEYVALUE", value)
            value = DATEVALUE
            dataFormItemToSave.SetValueIfNotNull("DATEVALUE", value)
            ' BOOLEANVALUE is a non-nullable enum, so its boxed value is never Nothing and this
            ' field is always written.
            value = BOOLEANVALUE
            dataFormItemToSave.SetValueIfNotNull("BOOLEANVALUE", value)
            value = CODETABLEVALUE
            dataFormItemToSave.SetValueIfNotNull("CODETABLEVALUE", value)
            ' Sends the fuzzy date as its storage string, the same form that SetValues parses back
            ' with DataListStringValueToFuzzyDate.
            value = FUZZYDATEVALUE.ToStorageString
            dataFormItemToSave.SetValueIfNotNull("FUZZYDATEVALUE", value)
            value = CONSTITUENTIDVALUE
            dataFormItemToSave.SetValueIfNotNull("CONSTITUENTIDVALUE", value)
            ' Sends the hour-minute value as its storage string, which SetValues reads back
            ' through DataListStringValueToHourMinute.
            value = HOURMINUTEVALUE.ToStorageString
            dataFormItemToSave.SetValueIfNotNull("HOURMINUTEVALUE", value)
            value = MEMOVALUE
            dataFormItemToSave.SetValueIfNotNull("MEMOVALUE", value)
            value = [COMMENT]
            dataFormItemToSave.SetValueIfNotNull("COMMENT", value)
            value = STARTDATE
            dataFormItemToSave.SetValueIfNotNull("STARTDATE", value)
            value = ENDDATE
            dataFormItemToSave.SetValueIfNotNull("ENDDATE", value)
            ' Only CURRENCYID is written here; TRANSACTIONCURRENCYID and BASECURRENCYID are read
            ' on load but not included in the saved item.
            value = CURRENCYID
            dataFormItemToSave.SetValueIfNotNull("CURRENCYID", value)

            Return dataFormItemToSave
        End Function

        ''' <summary>
        ''' Routes the base class's item-based fill through the same SetValues that the constructors
        ''' use.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

    End Class
End Namespace
