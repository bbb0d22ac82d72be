' Holds the data for a phone data-review form as two parallel sets of fields: the current values,
' and a second set read from keys of the same names prefixed BEFORE_. An instance is filled from a
' load reply, from XML, or through the SetValuesFromDataFormItem override, which hands the
' DataFormItem to SetValues. SetValues reads each key on its own and writes a property only when
' that key yields a value, so a missing key leaves the property as it was (Nothing on a fresh
' instance). Hour-minute and month-day fields take either a typed value or a string that
' DataListUtility converts.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.Phone

    ''' <summary>
    ''' Sealed, so the key-to-property mapping in SetValues cannot be changed by a subclass;
    ''' DataFormInstanceID ties every instance to the spec ID of PhoneDataReviewNewViewForm.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class PhoneDataReviewNewViewFormData
        Inherits ViewFormData

        ''' <summary>
        ''' Backing fields for the current values. Each stays Nothing until SetValues finds its key
        ''' or a caller uses the setter.
        ''' </summary>
        Private _PHONETYPE As String
        Private _NUMBER As String
        Private _PRIMARY As Boolean?
        Private _DONOTCALL As Boolean?
        Private _STARTTIME As HourMinute
        Private _ENDTIME As HourMinute
        Private _STARTDATE As Date?
        Private _ENDDATE As Date?
        ''' <summary>
        ''' Backing fields for the BEFORE_ set. They have the same types as the current fields and
        ''' are filled from the same key names with the BEFORE_ prefix.
        ''' </summary>
        Private _BEFORE_PHONETYPE As String
        Private _BEFORE_NUMBER As String
        Private _BEFORE_PRIMARY As Boolean?
        Private _BEFORE_DONOTCALL As Boolean?
        Private _BEFORE_STARTTIME As HourMinute
        Private _BEFORE_ENDTIME As HourMinute
        Private _BEFORE_STARTDATE As Date?
        Private _BEFORE_ENDDATE As Date?
        ''' <summary>
        ''' Seasonal month-day fields for both sets. They are declared after the other groups, and
        ''' SetValues also loads them last, using the same pattern as the time fields.
        ''' </summary>
        Private _SEASONALSTARTDATE As MonthDay
        Private _SEASONALENDDATE As MonthDay
        Private _BEFORE_SEASONALSTARTDATE As MonthDay
        Private _BEFORE_SEASONALENDDATE As MonthDay

        '''<summary>
        '''Creates a new instance.
        '''</summary>
        Public Sub New()
            MyBase.New()
        End Sub

        '''<summary>
        '''Creates a new instance from the result of loading the form.
        '''</summary>
        Public Sub New(ByVal reply As ServiceProxy.DataFormLoadReply)
            MyBase.New()

            ' A null reply, or a reply without a DataFormItem, is accepted without error and
            ' leaves every field at its default instead of throwing.
            If ((Not reply Is Nothing) AndAlso (Not reply.DataFormItem Is Nothing)) Then
                SetValues(reply.DataFormItem)
            End If
        End Sub

        '''<summary>
        '''Creates a new instance from XML returned by the data form load operation.
        '''</summary>
        '''<param name="dataFormItemXml">An XML string returned from the load operation.</param>
        Public Sub New(ByVal dataFormItemXml As String)
            ' Passes the raw XML to the base class's string overload of SetValuesFromDataFormItem.
            ' The parameterless base constructor still runs first, because VB inserts the
            ' MyBase.New() call implicitly.
            SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        '''<summary>
        '''Gets the ID of the spec from which the form is created.
        '''</summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                ' Returns the spec ID held by PhoneDataReviewNewViewForm, so the data object and
                ' its form always point at the same spec.
                Return PhoneDataReviewNewViewForm.SpecId
            End Get
        End Property

        ''' <summary>
        ''' Copies each known key from dfi into its property. dfi must not be Nothing, because its
        ''' members are called without a check. The blocks run in a fixed order: current fields,
        ''' then BEFORE_ fields, then the four seasonal fields. No block depends on another, so
        ''' reordering them changes only the order of reads.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            ' Scratch variables shared by every block below. boolField is a plain Boolean while
            ' the target properties are Boolean?, so a value that is read always reaches the
            ' property as True or False, never as Nothing.
            Dim boolField As Boolean = Nothing
            Dim dateField As Date? = Nothing
            Dim fieldValue As DataFormFieldValue = Nothing
            Dim value As Object = Nothing

            ' Each string block clears tempString first. Because the property is written only
            ' inside the If, a False return never copies text left over from the previous key.
            Dim tempString As String = Nothing
            If dfi.TryGetValueForPropertyAssignment("PHONETYPE", tempString) Then
                Me.PHONETYPE = tempString
            End If

            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment("NUMBER", tempString) Then
                Me.NUMBER = tempString
            End If

            ' Setting a plain Boolean to Nothing makes it False. That is harmless here, because
            ' boolField is only copied after a successful read overwrites it.
            boolField = Nothing
            If dfi.TryGetValueForPropertyAssignment("PRIMARY", boolField) Then
                Me.PRIMARY = boolField
            End If

            boolField = Nothing
            If dfi.TryGetValueForPropertyAssignment("DONOTCALL", boolField) Then
                Me.DONOTCALL = boolField
            End If

            ' Time and seasonal fields work on the raw DataFormFieldValue rather than
            ' TryGetValueForPropertyAssignment, so they can branch on the runtime type of the
            ' value. Clearing both variables keeps the previous block's value from carrying over.
            value = Nothing
            fieldValue = Nothing

            ' A key that is present but holds Nothing or DBNull is skipped, so STARTTIME keeps its
            ' previous value instead of being cleared.
            If dfi.TryGetValue("STARTTIME", fieldValue) Then
                If (Not fieldValue Is Nothing) Then
                    value = fieldValue.Value
                    'Assume that a string value definitely means this data list returned something other than the primary key
                    If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                        ' A string is parsed by DataListUtility. Any other value is cast directly
                        ' to HourMinute, and DirectCast throws InvalidCastException if it is some
                        ' other type.
                        If TypeOf value Is String Then
                            Me.STARTTIME = DataListUtility.DataListStringValueToHourMinute(CStr(value))
                        Else
                            Me.STARTTIME = DirectCast(value, HourMinute)
                        End If
                    End If
                End If
            End If

            value = Nothing
            fieldValue = Nothing

            If dfi.TryGetValue("ENDTIME", fieldValue) Then
                If (Not fieldValue Is Nothing) Then
                    value = fieldValue.Value
                    'Assume that a string value definitely means this data list returned something other than the primary key
                    If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                        If TypeOf value Is String Then
                            Me.ENDTIME = DataListUtility.DataListStringValueToHourMinute(CStr(value))
                        Else
                            Me.ENDTIME = DirectCast(value, HourMinute)
                        End If
                    End If
                End If
            End If

            ' dateField is not reset between the date reads. That causes no carry-over, because
            ' each property is assigned only when its own read returns True.
            If dfi.TryGetValueForPropertyAssignment("STARTDATE", dateField) Then
                Me.STARTDATE = dateField
            End If

            If dfi.TryGetValueForPropertyAssignment("ENDDATE", dateField) Then
                Me.ENDDATE = dateField
            End If


            ' The same reads now repeat for the BEFORE_ keys and fill the second set of
            ' properties. A key present for one set but missing for the other leaves only the
            ' missing side unchanged.
            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment("BEFORE_PHONETYPE", tempString) Then
                Me.BEFORE_PHONETYPE = tempString
            End If

            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment("BEFORE_NUMBER", tempString) Then
                Me.BEFORE_NUMBER = tempString
            End If

            boolField = Nothing
            If dfi.TryGetValueForPropertyAssignment("BEFORE_PRIMARY", boolField) Then
                Me.BEFORE_PRIMARY = boolField
            End If

            boolField = Nothing
            If dfi.TryGetValueForPropertyAssignment("BEFORE_DONOTCALL", boolField) Then
                Me.BEFORE_DONOTCALL = boolField
            End If

            value = Nothing
            fieldValue = Nothing

            ' Same type handling as STARTTIME: a string goes through DataListUtility, and Nothing
            ' or DBNull leaves BEFORE_STARTTIME untouched.
            If dfi.TryGetValue("BEFORE_STARTTIME", fieldValue) Then
                If (Not fieldValue Is Nothing) Then
                    value = fieldValue.Value
                    'Assume that a string value definitely means this data list returned something other than the primary key
                    If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                        If TypeOf value Is String Then
                            Me.BEFORE_STARTTIME = DataListUtility.DataListStringValueToHourMinute(CStr(value))
                        Else
                            Me.BEFORE_STARTTIME = DirectCast(value, HourMinute)
                        End If
                    End If
                End If
            End If

            value = Nothing
            fieldValue = Nothing

            If dfi.TryGetValue("BEFORE_ENDTIME", fieldValue) Then
                If (Not fieldValue Is Nothing) Then
                    value = fieldValue.Value
                    'Assume that a string value definitely means this data list returned something other than the primary key
                    If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                        If TypeOf value Is String Then
                            Me.BEFORE_ENDTIME = DataListUtility.DataListStringValueToHourMinute(CStr(value))
                        Else
                            Me.BEFORE_ENDTIME = DirectCast(value, HourMinute)
                        End If
                    End If
                End If
            End If

            ' As with the current dates, dateField may still hold the STARTDATE or ENDDATE value
            ' here; it is copied only after this read succeeds.
            If dfi.TryGetValueForPropertyAssignment("BEFORE_STARTDATE", dateField) Then
                Me.BEFORE_STARTDATE = dateField
            End If

            If dfi.TryGetValueForPropertyAssignment("BEFORE_ENDDATE", dateField) Then
                Me.BEFORE_ENDDATE = dateField
            End If

            value = Nothing
            fieldValue = Nothing

            ' Seasonal dates follow the time-field pattern, but strings are converted with
            ' DataListStringValueToMonthDay and other values are cast to MonthDay.
            If dfi.TryGetValue("SEASONALSTARTDATE", fieldValue) Then
                If (Not fieldValue Is Nothing) Then
                    value = fieldValue.Value
                    'Assume that a string value definitely means this data list returned something other than the primary key
                    If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                        If TypeOf value Is String Then
                            Me.SEASONALSTARTDATE = DataListUtility.DataListStringValueToMonthDay(CStr(value))
                        Else
                            Me.SEASONALSTARTDATE = DirectCast(value, MonthDay)
                        End If
                    End If
                End If
            End If

            value = Nothing
            fieldValue = Nothing

            If dfi.TryGetValue("SEASONALENDDATE", fieldValue) Then
                If (Not fieldValue Is Nothing) Then
                    value = fieldValue.Value
                    'Assume that a string value definitely means this data list returned something other than the primary key
                    If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                        If TypeOf value Is String Then
                            Me.SEASONALENDDATE = DataListUtility.DataListStringValueToMonthDay(CStr(value))
                        Else
                            Me.SEASONALENDDATE = DirectCast(value, MonthDay)
                        End If
                    End If
                End If
            End If

            value = Nothing
            fieldValue = Nothing

            ' The BEFORE_ seasonal keys are read last. A failure here does not undo any property
            ' already set above, because SetValues has no rollback.
            If dfi.TryGetValue("BEFORE_SEASONALSTARTDATE", fieldValue) Then
                If (Not fieldValue Is Nothing) Then
                    value = fieldValue.Value
                    'Assume that a string value definitely means this data list returned something other than the primary key
                    If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                        If TypeOf value Is String Then
                            Me.BEFORE_SEASONALSTARTDATE = DataListUtility.DataListStringValueToMonthDay(CStr(value))
                        Else
                            Me.BEFORE_SEASONALSTARTDATE = DirectCast(value, MonthDay)
                        End If
                    End If
                End If
            End If

            value = Nothing
            fieldValue = Nothing

            If dfi.TryGetValue("BEFORE_SEASONALENDDATE", fieldValue) Then
                If (Not fieldValue Is Nothing) Then
                    value = fieldValue.Value
                    'Assume that a string value definitely means this data list returned something other than the primary key
                    If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                        If TypeOf value Is String Then
                            Me.BEFORE_SEASONALENDDATE = DataListUtility.DataListStringValueToMonthDay(CStr(value))
                        Else
                            Me.BEFORE_SEASONALENDDATE = DirectCast(value, MonthDay)
                        End If
                    End If
                End If
            End If

        End Sub

        ''' <summary>
        ''' The override through which the base class fills the instance. It goes straight to
        ''' SetValues, so a new key must be added there to be loaded on any DataFormItem path.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            SetValues(dataFormItem)
        End Sub

#Region "Form fields"

        ''' <summary>
        ''' The properties are plain get/set pairs with no validation or change notification.
        ''' SetValues writes through them, so any logic added to a setter would also run during
        ''' loading.
        ''' </summary>
        Public Property PHONETYPE() As String
            Get
                Return _PHONETYPE
            End Get
            Set(ByVal value As String)
                _PHONETYPE = value
            End Set
        End Property

        Public Property NUMBER() As String
            Get
                Return _NUMBER
            End Get
            Set(ByVal value As String)
                _NUMBER = value
            End Set
        End Property

        Public Property [PRIMARY]() As Boolean?
            Get
                Return _PRIMARY
            End Get
            Set(ByVal value As Boolean?)
                _PRIMARY = value
            End Set
        End Property

        Public Property DONOTCALL() As Boolean?
            Get
                Return _DONOTCALL
            End Get
            Set(ByVal value As Boolean?)
                _DONOTCALL = value
            End Set
        End Property

        Public Property STARTTIME() As HourMinute
            Get
                Return _STARTTIME
            End Get
            Set(ByVal value As HourMinute)
                _STARTTIME = value
            End Set
        End Property

        Public Property ENDTIME() As HourMinute
            Get
                Return _ENDTIME
            End Get
            Set(ByVal value As HourMinute)
                _ENDTIME = value
            End Set
        End Property

        Public Property STARTDATE() As Date?
            Get
                Return _STARTDATE
            End Get
            Set(ByVal value As Date?)
                _STARTDATE = value
            End Set
        End Property

        Public Property ENDDATE() As Date?
            Get
                Return _ENDDATE
            End Get
            Set(ByVal value As Date?)
                _ENDDATE = value
            End Set
        End Property

        ''' <summary>
        ''' The BEFORE_ properties match the current ones type for type. Their values are never
        ''' compared with, or derived from, the current set in this class.
        ''' </summary>
        Public Property BEFORE_PHONETYPE() As String
            Get
                Return _BEFORE_PHONETYPE
            End Get
            Set(ByVal value As String)
                _BEFORE_PHONETYPE = value
            End Set
        End Property

        Public Property BEFORE_NUMBER() As String
            Get
                Return _BEFORE_NUMBER
            End Get
            Set(ByVal value As String)
                _BEFORE_NUMBER = value
            End Set
        End Property

        Public Property BEFORE_PRIMARY() As Boolean?
            Get
                Return _BEFORE_PRIMARY
            End Get
            Set(ByVal value As Boolean?)
                _BEFORE_PRIMARY = value
            End Set
        End Property

        Public Property BEFORE_DONOTCALL() As Boolean?
            Get
                Return _BEFORE_DONOTCALL
            End Get
            Set(ByVal value As Boolean?)
                _BEFORE_DONOTCALL = value
            End Set
        End Property

        Public Property BEFORE_STARTTIME() As HourMinute
            Get
                Return _BEFORE_STARTTIME
            End Get
            Set(ByVal value As HourMinute)
                _BEFORE_STARTTIME = value
            End Set
        End Property

        Public Property BEFORE_ENDTIME() As HourMinute
            Get
                Return _BEFORE_ENDTIME
            End Get
            Set(ByVal value As HourMinute)
                _BEFORE_ENDTIME = value
            End Set
        End Property

        Public Property BEFORE_STARTDATE() As Date?
            Get
                Return _BEFORE_STARTDATE
            End Get
            Set(ByVal value As Date?)
                _BEFORE_STARTDATE = value
            End Set
        End Property

        Public Property BEFORE_ENDDATE() As Date?
            Get
                Return _BEFORE_ENDDATE
            End Get
            Set(ByVal value As Date?)
                _BEFORE_ENDDATE = value
            End Set
        End Property

        ''' <summary>
        ''' Holds the current seasonal start value, which SetValues fills from a MonthDay or from a
        ''' string converted by DataListUtility.
        ''' </summary>
        Public Property SEASONALSTARTDATE() As MonthDay
            Get
                Return _SEASONALSTARTDATE
            End Get
            Set(ByVal value As MonthDay)
                _SEASONALSTARTDATE = value
            End Set
        End Property
        Public Property SEASONALENDDATE() As MonthDay
            Get
                Return _SEASONALENDDATE
            End Get
            Set(ByVal value As MonthDay)
                _SEASONALENDDATE = value
            End Set
        End Property

        Public Property BEFORE_SEASONALSTARTDATE() As MonthDay
            Get
                Return _BEFORE_SEASONALSTARTDATE
            End Get
            Set(ByVal value As MonthDay)
                _BEFORE_SEASONALSTARTDATE = value
            End Set
        End Property
        ''' <summary>
        ''' The last of the paired properties; it is set only by the final block of SetValues or by
        ''' a caller.
        ''' </summary>
        Public Property BEFORE_SEASONALENDDATE() As MonthDay
            Get
                Return _BEFORE_SEASONALENDDATE
            End Get
            Set(ByVal value As MonthDay)
                _BEFORE_SEASONALENDDATE = value
            End Set
        End Property

#End Region

    End Class

End Namespace
