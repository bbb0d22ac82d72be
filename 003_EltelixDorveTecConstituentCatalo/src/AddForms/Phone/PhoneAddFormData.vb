' Holds the values of a phone add form as typed properties and converts them to and from the
' generic DataFormItem that the data form services load and save. Loading runs through SetValues,
' which is reached from each constructor that takes data and from SetValuesFromDataFormItem. It
' copies each field only when the item holds it, and parses the text forms of time, month-day and
' enum values. Saving runs ToDataFormItem through BuildDataFormItemForSave, which writes a subset
' of the fields and skips nulls. The nested COUNTRYCODES_DATAITEM repeats this load and save pair
' for each row of the country code list, and Option Strict Off permits the late-bound Items lookup
' used when reading that list.
Option Explicit On
Option Strict Off

Imports System.Linq
Imports System.Collections.Generic

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.Phone 
    
    ''' <summary>
    ''' A new instance starts with every nullable property at Nothing, ORIGINCODE at User and both
    ''' seasonal dates at their converted initial value. Later loads overwrite only the fields that
    ''' are present in the item.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class PhoneAddFormData
        Inherits Eltelix.DorveTec.WebAPI.AddFormData
        
        ''' <summary>
        ''' Returns the BBCRM <see cref="DataForms.DataForm">DataForm</see> instance id associated with this form data.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                ' The id is read from PhoneAddForm rather than stored here, so the form class and
                ' its data report the same id.
                Return PhoneAddForm.SpecId
            End Get
        End Property
        
        ''' <summary>
        ''' The nullable types let a field missing from the load stay distinct from a loaded value:
        ''' SetValues leaves the property Nothing when the item lacks it, and
        ''' BuildDataFormItemForSave leaves it out of the saved item while it is Nothing.
        ''' </summary>
        Public Property PHONETYPECODEID() As Nullable(Of Guid)
        
        Public Property NUMBER() As String
        
        Public Property PRIMARY() As Nullable(Of Boolean)
        
        Public Property DONOTCALL() As Nullable(Of Boolean)
        
        Public Property SPOUSENAME() As String
        
        Public Property UPDATEMATCHINGSPOUSEPHONE() As Nullable(Of Boolean)
        
        Public Property ISHOUSEHOLD() As Nullable(Of Boolean)
        
        Public Property ISHOUSEHOLDMEMBER() As Nullable(Of Boolean)
        
        Public Property UPDATEMATCHINGHOUSEHOLDPHONE() As Nullable(Of Boolean)
        
        Public Property STARTTIME() As HourMinute
        
        Public Property ENDTIME() As HourMinute
        
        Public Property INFOSOURCECODEID() As Nullable(Of Guid)
        
        Public Property INFOSOURCECOMMENTS() As String
        
        Public Property COUNTRYID() As Nullable(Of Guid)
        
        ''' <summary>
        ''' This starts from a value converted from a fixed string instead of the type's default.
        ''' SetValues replaces it only when the item has a non-null value, and save writes its
        ''' storage string.
        ''' </summary>
        Public Property SEASONALSTARTDATE() As MonthDay = CType("0000", MonthDay)
        
        Public Property SEASONALENDDATE() As MonthDay = CType("0000", MonthDay)
        
        Public Property STARTDATE() As Nullable(Of Date)
        
        Public Property DONOTCALLREASONCODEID() As Nullable(Of Guid)
        
        Public Property ISCONFIDENTIAL() As Nullable(Of Boolean)
        
        'Start property declaration for DataListData for COUNTRYCODES
        Public COUNTRYCODES() As COUNTRYCODES_DATAITEM
        ''' <summary>
        ''' Holds one row of the COUNTRYCODES list. COUNTRYCODES itself is a public array field, not
        ''' a property; only SetValues fills it, and BuildDataFormItemForSave does not write it
        ''' back.
        ''' </summary>
        Public NotInheritable Class COUNTRYCODES_DATAITEM
            
            Public Property COUNTRYID() As Nullable(Of Guid)
            
            Public Property COUNTRYCODE() As String
            
            ''' <summary>
            ''' Fills the row from one nested item and has no null check of its own; the outer
            ''' SetValues calls it once for each element of the list's Items. A field the item lacks
            ''' stays Nothing.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As DataFormItem)
                Dim fieldValue As DataFormFieldValue = Nothing
                
                Dim Value As Object = Nothing
                fieldValue = Nothing
                Dim tEmpString As String = Nothing
                Dim tEmptyGuid As Guid = Nothing
                
                ' COUNTRYID here is the row's own property and is separate from the outer form's
                ' COUNTRYID.
                If dfi.TryGetValueForPropertyAssignment(NameOf(COUNTRYID), tEmptyGuid) Then
                    COUNTRYID = tEmptyGuid
                End If
                
                If dfi.TryGetValueForPropertyAssignment(NameOf(COUNTRYCODE), tEmpString) Then
                    COUNTRYCODE = tEmpString
                End If
                
            End Sub
            
            ''' <summary>
            ''' Builds the item for a single row and leaves out COUNTRYID or COUNTRYCODE while
            ''' either is Nothing.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As DataFormItem
                'start of value assignments
                Dim dfi As New DataFormItem()
                Dim Value As Object = Nothing
                
                Value = COUNTRYID
                dfi.SetValueIfNotNull(NameOf(COUNTRYID), Value)
                
                Value = COUNTRYCODE
                dfi.SetValueIfNotNull(NameOf(COUNTRYCODE), Value)
                
                'end of value assignments
                Return dfi
            End Function
            
        End Class
        'End property declaration for DataListData for COUNTRYCODES
        
        Public Property CONSTITUENTDATAREVIEWROLLBACKREASONID() As Nullable(Of Guid)
        
        Public Property FORCEDPRIMARY() As Nullable(Of Boolean)
        
        Public Property CANEDITPRIMARY() As Nullable(Of Boolean)
        
        Public Property INVALIDFIELDS() As String
        
        ''' <summary>
        ''' ORIGINCODE defaults to User, so a new instance reports User unless a loaded item says
        ''' otherwise; because an enum is never Nothing, save always writes it.
        ''' </summary>
        Public Property ORIGINCODE() As ORIGINCODEVALUES = ORIGINCODEVALUES.User
        
        
        ''' <summary>
        ''' Initializes a new empty <see cref="PhoneAddFormData">PhoneAddFormData</see> instance.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub
        
        ''' <summary>
        ''' This is the load path used with a service reply. A null reply, or a reply without an
        ''' item, gives an instance holding only its initial values.
        ''' </summary>
        Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
            MyBase.New()
            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
                SetValues(reply.DataFormItem)
            End If
        End Sub
        
        ''' <summary>
        ''' Initializes a new <see cref="PhoneAddFormData">PhoneAddFormData</see> instance and sets the initial values
        ''' from the specified <see cref="Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem">DataFormItem</see>.
        ''' </summary>
        Public Sub New(ByVal dfi As DataFormItem)
            MyBase.New()
            SetValues(dfi)
        End Sub
        
        ''' <summary>
        ''' Initializes a new <see cref="PhoneAddFormData">PhoneAddFormData</see> instance and sets the initial values
        ''' using the specified dataFormItem xml.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New()
            ' Sends the text through the base-class overload that takes xml, rather than calling
            ' SetValues directly.
            SetValuesFromDataFormItem(dataFormItemXml)
        End Sub
        
        ''' <summary>
        ''' Copies the fields in the order they are declared, and changes each property only when
        ''' the item supplies that field. Calling this on an already filled instance therefore
        ''' merges the values instead of resetting them. A null item returns at once and changes
        ''' nothing.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            If dfi Is Nothing Then Return
            
            Dim Value As Object = Nothing
            Dim fieldValue As DataFormFieldValue = Nothing
            Dim tEmpString As String = Nothing
            Dim tEmptyGuid As Guid = Nothing
            Dim DateTimeWithOffsetValue As Nullable(Of DateTime) = Nothing
            
            If dfi.TryGetValueForPropertyAssignment(NameOf(PHONETYPECODEID), tEmptyGuid) Then
                PHONETYPECODEID = tEmptyGuid
            End If
            
            If dfi.TryGetValueForPropertyAssignment(NameOf(NUMBER), tEmpString) Then
                NUMBER = tEmpString
            End If
            
            ' Each temporary is reset before it is reused for the next field, so a property is
            ' assigned only from the value fetched for its own name.
            Dim tEmpBoolean As Boolean = Nothing
            If dfi.TryGetValueForPropertyAssignment(NameOf(PRIMARY), tEmpBoolean) Then
                PRIMARY = tEmpBoolean
            End If
            
            tEmpBoolean = Nothing
            If dfi.TryGetValueForPropertyAssignment(NameOf(DONOTCALL), tEmpBoolean) Then
                DONOTCALL = tEmpBoolean
            End If
            
            tEmpString = Nothing
            If dfi.TryGetValueForPropertyAssignment(NameOf(SPOUSENAME), tEmpString) Then
                SPOUSENAME = tEmpString
            End If
            
            tEmpBoolean = Nothing
            If dfi.TryGetValueForPropertyAssignment(NameOf(UPDATEMATCHINGSPOUSEPHONE), tEmpBoolean) Then
                UPDATEMATCHINGSPOUSEPHONE = tEmpBoolean
            End If
            
            tEmpBoolean = Nothing
            If dfi.TryGetValueForPropertyAssignment(NameOf(ISHOUSEHOLD), tEmpBoolean) Then
                ISHOUSEHOLD = tEmpBoolean
            End If
            
            tEmpBoolean = Nothing
            If dfi.TryGetValueForPropertyAssignment(NameOf(ISHOUSEHOLDMEMBER), tEmpBoolean) Then
                ISHOUSEHOLDMEMBER = tEmpBoolean
            End If
            
            tEmpBoolean = Nothing
            If dfi.TryGetValueForPropertyAssignment(NameOf(UPDATEMATCHINGHOUSEHOLDPHONE), tEmpBoolean) Then
                UPDATEMATCHINGHOUSEHOLDPHONE = tEmpBoolean
            End If
            
            Value = Nothing
            fieldValue = Nothing
            
            ' A time field may arrive as text, which DataListStringValueToHourMinute parses, or as
            ' a typed value, which is cast. A missing field, a null field value, Nothing or DBNull
            ' leaves STARTTIME unchanged.
            If dfi.TryGetValue(NameOf(STARTTIME), fieldValue) Then
                If fieldValue IsNot Nothing Then
                    Value = fieldValue.Value
                    
                    If Value IsNot Nothing AndAlso Value IsNot DBNull.Value Then
                        If TypeOf Value Is String Then
                            Me.STARTTIME = DataListUtility.DataListStringValueToHourMinute(CType(Value, String))
                        Else
                            Me.STARTTIME = CType(Value, HourMinute)
                        End If
                    End If
                End If
            End If
            
            Value = Nothing
            fieldValue = Nothing
            
            ' Handled the same way as STARTTIME: text is parsed, any other value is cast, and null
            ' or DBNull is skipped.
            If dfi.TryGetValue(NameOf(ENDTIME), fieldValue) Then
                If fieldValue IsNot Nothing Then
                    Value = fieldValue.Value
                    
                    If Value IsNot Nothing AndAlso Value IsNot DBNull.Value Then
                        If TypeOf Value Is String Then
                            Me.ENDTIME = DataListUtility.DataListStringValueToHourMinute(CType(Value, String))
                        Else
                            Me.ENDTIME = CType(Value, HourMinute)
                        End If
                    End If
                End If
            End If
            
            tEmptyGuid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment(NameOf(INFOSOURCECODEID), tEmptyGuid) Then
                INFOSOURCECODEID = tEmptyGuid
            End If
            
            tEmpString = Nothing
            If dfi.TryGetValueForPropertyAssignment(NameOf(INFOSOURCECOMMENTS), tEmpString) Then
                INFOSOURCECOMMENTS = tEmpString
            End If
            
            tEmptyGuid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment(NameOf(COUNTRYID), tEmptyGuid) Then
                COUNTRYID = tEmptyGuid
            End If
            
            Value = Nothing
            fieldValue = Nothing
            
            ' Month-day fields follow the time pattern: text goes through
            ' DataListStringValueToMonthDay and any other value is cast. Nothing or DBNull keeps
            ' the initial value set at construction.
            If dfi.TryGetValue(NameOf(SEASONALSTARTDATE), fieldValue) Then
                If fieldValue IsNot Nothing Then
                    Value = fieldValue.Value
                    
                    If Value IsNot Nothing AndAlso Value IsNot DBNull.Value Then
                        If TypeOf Value Is String Then
                            Me.SEASONALSTARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(Value, String))
                        Else
                            Me.SEASONALSTARTDATE = CType(Value, MonthDay)
                        End If
                    End If
                End If
            End If
            
            Value = Nothing
            fieldValue = Nothing
            
            If dfi.TryGetValue(NameOf(SEASONALENDDATE), fieldValue) Then
                If fieldValue IsNot Nothing Then
                    Value = fieldValue.Value
                    
                    If Value IsNot Nothing AndAlso Value IsNot DBNull.Value Then
                        If TypeOf Value Is String Then
                            Me.SEASONALENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(Value, String))
                        Else
                            Me.SEASONALENDDATE = CType(Value, MonthDay)
                        End If
                    End If
                End If
            End If
            
            ' The Nullable DateTime temporary receives the value, so STARTDATE changes only when
            ' the item supplies a date.
            If dfi.TryGetValueForPropertyAssignment(NameOf(STARTDATE), DateTimeWithOffsetValue) Then
                STARTDATE = DateTimeWithOffsetValue
            End If
            
            tEmptyGuid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment(NameOf(DONOTCALLREASONCODEID), tEmptyGuid) Then
                DONOTCALLREASONCODEID = tEmptyGuid
            End If
            
            Dim tEmptyBooleanValue As Boolean = Nothing
            If dfi.TryGetValueForPropertyAssignment(NameOf(ISCONFIDENTIAL), tEmptyBooleanValue) Then
                ISCONFIDENTIAL = tEmptyBooleanValue
            End If
            
            Value = Nothing
            fieldValue = Nothing
            
            ' The list arrives as an object whose Items member is read late-bound, and each
            ' element becomes one row in source order. Example: Items with three elements gives a
            ' three-row array, an empty Items gives a zero-length array, and Items of Nothing
            ' leaves COUNTRYCODES unchanged.
            If dfi.TryGetValue(NameOf(COUNTRYCODES), fieldValue) Then
                If fieldValue IsNot Nothing Then
                    Value = fieldValue.Value
                    
                    If Value IsNot Nothing AndAlso Value IsNot DBNull.Value Then
                        Value = Value.Items
                        If Value IsNot Nothing Then
                            Dim collectionList As New List(Of COUNTRYCODES_DATAITEM)
                            ' The conversion to IEnumerable and of each element to DataFormItem
                            ' happens at run time, so an element of another type throws
                            ' InvalidCastException.
                            For Each tCollectionItemDataFormItem As DataFormItem In CType(Value, IEnumerable)
                                Dim tCollectionItem As New COUNTRYCODES_DATAITEM()
                                tCollectionItem.SetValues(tCollectionItemDataFormItem)
                                collectionList.Add(tCollectionItem)
                            Next
                            ' Rows are gathered in a list because the count is known only once
                            ' enumeration ends, and are then copied into the array that the field
                            ' holds.
                            Value = collectionList.ToArray()
                            Me.COUNTRYCODES = CType(Value, COUNTRYCODES_DATAITEM())
                        End If
                    End If
                End If
            End If
            
            tEmptyGuid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment(NameOf(CONSTITUENTDATAREVIEWROLLBACKREASONID), tEmptyGuid) Then
                CONSTITUENTDATAREVIEWROLLBACKREASONID = tEmptyGuid
            End If
            
            tEmpBoolean = Nothing
            If dfi.TryGetValueForPropertyAssignment(NameOf(FORCEDPRIMARY), tEmpBoolean) Then
                FORCEDPRIMARY = tEmpBoolean
            End If
            
            tEmpBoolean = Nothing
            If dfi.TryGetValueForPropertyAssignment(NameOf(CANEDITPRIMARY), tEmpBoolean) Then
                CANEDITPRIMARY = tEmpBoolean
            End If
            
            tEmpString = Nothing
            If dfi.TryGetValueForPropertyAssignment(NameOf(INVALIDFIELDS), tEmpString) Then
                INVALIDFIELDS = tEmpString
            End If
            
            Value = Nothing
            fieldValue = Nothing
            
            ' ORIGINCODE may come as text, which is parsed to an integer, or as an integer. The
            ' cast to the enum does not check the range, so 5 becomes an ORIGINCODEVALUES value
            ' with no named member.
            If dfi.TryGetValue(NameOf(ORIGINCODE), fieldValue) Then
                If fieldValue IsNot Nothing Then
                    Value = fieldValue.Value
                    
                    If Value IsNot Nothing AndAlso Value IsNot DBNull.Value Then
                        If TypeOf Value Is String Then
                            Me.ORIGINCODE = CType(DataListUtility.DataListStringValueToInt(CType(Value, String)), ORIGINCODEVALUES)
                        Else
                            Me.ORIGINCODE = CType(CType(Value, Integer), ORIGINCODEVALUES)
                        End If
                    End If
                End If
            End If
            
        End Sub
        
        ''' <summary>
        ''' Writes the fields in declaration order and skips any whose value is Nothing. SPOUSENAME,
        ''' ISHOUSEHOLD, ISHOUSEHOLDMEMBER, COUNTRYCODES, FORCEDPRIMARY, CANEDITPRIMARY and
        ''' INVALIDFIELDS are read by SetValues but are not written here, so they come in on load
        ''' and do not go out on save.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            'start of value assignments
            Dim dfi As New DataFormItem()
            ' Value is typed Object, so each nullable is boxed; a Nullable with no value boxes to
            ' Nothing, which is what lets SetValueIfNotNull skip it.
            Dim Value As Object = Nothing
            
            Value = Me.PHONETYPECODEID
            dfi.SetValueIfNotNull(NameOf(PHONETYPECODEID), Value)
            
            Value = Me.NUMBER
            dfi.SetValueIfNotNull(NameOf(NUMBER), Value)
            
            Value = Me.PRIMARY
            dfi.SetValueIfNotNull(NameOf(PRIMARY), Value)
            
            Value = Me.DONOTCALL
            dfi.SetValueIfNotNull(NameOf(DONOTCALL), Value)
            
            Value = Me.UPDATEMATCHINGSPOUSEPHONE
            dfi.SetValueIfNotNull(NameOf(UPDATEMATCHINGSPOUSEPHONE), Value)
            
            Value = Me.UPDATEMATCHINGHOUSEHOLDPHONE
            dfi.SetValueIfNotNull(NameOf(UPDATEMATCHINGHOUSEHOLDPHONE), Value)
            
            ' Time values are written as text from ToStorageString, while SetValues accepts either
            ' text or the typed value when reading.
            Value = Me.STARTTIME.ToStorageString()
            dfi.SetValueIfNotNull(NameOf(STARTTIME), Value)
            
            Value = Me.ENDTIME.ToStorageString()
            dfi.SetValueIfNotNull(NameOf(ENDTIME), Value)
            
            Value = Me.INFOSOURCECODEID
            dfi.SetValueIfNotNull(NameOf(INFOSOURCECODEID), Value)
            
            Value = Me.INFOSOURCECOMMENTS
            dfi.SetValueIfNotNull(NameOf(INFOSOURCECOMMENTS), Value)
            
            Value = Me.COUNTRYID
            dfi.SetValueIfNotNull(NameOf(COUNTRYID), Value)
            
            ' Both seasonal dates always hold a value from construction on, so their storage
            ' strings are written even when no load ever set them.
            Value = Me.SEASONALSTARTDATE.ToStorageString()
            dfi.SetValueIfNotNull(NameOf(SEASONALSTARTDATE), Value)
            
            Value = Me.SEASONALENDDATE.ToStorageString()
            dfi.SetValueIfNotNull(NameOf(SEASONALENDDATE), Value)
            
            Value = Me.STARTDATE
            dfi.SetValueIfNotNull(NameOf(STARTDATE), Value)
            
            Value = Me.DONOTCALLREASONCODEID
            dfi.SetValueIfNotNull(NameOf(DONOTCALLREASONCODEID), Value)
            
            Value = Me.ISCONFIDENTIAL
            dfi.SetValueIfNotNull(NameOf(ISCONFIDENTIAL), Value)
            
            Value = Me.CONSTITUENTDATAREVIEWROLLBACKREASONID
            dfi.SetValueIfNotNull(NameOf(CONSTITUENTDATAREVIEWROLLBACKREASONID), Value)
            
            ' The enum is boxed as its own type and is never Nothing, so ORIGINCODE is always
            ' present in the saved item.
            Value = Me.ORIGINCODE
            dfi.SetValueIfNotNull(NameOf(ORIGINCODE), Value)
            
            'end of value assignments
            Return dfi
        End Function
        
        ''' <summary>
        ''' Builds a <see cref="DataFormItem" /> instance for use with the <see cref="Eltelix.DorveTec.WebAPI.DataFormService.DataFormSave(DorveTecWebServiceProvider, Guid, DataFormItem, Object)" /> method.
        ''' </summary>
        ''' <returns></returns>
        Public Overrides Function ToDataFormItem() As DataFormItem
            ' This is the public entry point for saving, and it returns the private builder's item
            ' unchanged.
            Return BuildDataFormItemForSave()
        End Function
        
        ''' <summary>
        ''' Sets the values for this form data object given the specified <see cref="DataFormItem" />.
        ''' </summary>
        ''' <param name="dataFormItem">A <see cref="DataFormItem" /> instance.</param>
        Public Overrides Sub SetValuesFromDataFormItem(byval dataFormItem as DataFormItem)
            SetValues(dataFormItem)
        End Sub
        
        ''' <summary>
        ''' The numeric values matter, because SetValues maps loaded integers onto these members by
        ''' value: 0 to User and 1 to Web_Forms.
        ''' </summary>
        Public Enum ORIGINCODEVALUES
            User = 0
            Web_Forms = 1
        End Enum
        
    End Class
    
End Namespace
