Imports System.Collections.Generic
Imports System.Linq
Imports Eltelix.DorveTec.XmlTypes.DataForms
Namespace EditForms.ConstituentInteraction
    ''' <summary>
    ''' Holds the values of one interaction edit form as typed properties and converts them to and
    ''' from a DataFormItem. SetValues copies fields in, and BuildDataFormItemForSave copies them
    ''' out. The two nested row classes do the same for each participant row and each site row.
    ''' Loading merges into the values already held, while saving always starts from a new, empty
    ''' item.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")>
    Public NotInheritable Class InteractionEditForm4Data
        Inherits Eltelix.DorveTec.WebAPI.EditFormData
        
        ''' <summary>
        ''' Nullable, so Nothing means no value is held. On save, boxing an empty Nullable gives
        ''' Nothing, and SetValueIfNotNull then leaves INTERACTIONTYPECODEID out of the item.
        ''' Guid.Empty with HasValue set is a real value and is sent.
        ''' </summary>
        Private _INTERACTIONTYPECODEID As System.Nullable(Of System.Guid)
        
        ''' <summary>
        ''' A reference type, so Nothing is the default. A Nothing value is left out of the save in
        ''' the same way as an empty Nullable.
        ''' </summary>
        Private _OBJECTIVE As String
        
        ''' <summary>
        ''' Follows the same Nothing rule as INTERACTIONTYPECODEID, both on load and on save.
        ''' </summary>
        Private _FUNDRAISERID As System.Nullable(Of System.Guid)
        
        ''' <summary>
        ''' A Date?, not a Date, so the expected date can be unset. Unlike the Guid fields,
        ''' SetValues reads it into a nullable local.
        ''' </summary>
        Private _EXPECTEDDATE As System.Nullable(Of Date)
        
        Private _ACTUALDATE As System.Nullable(Of Date)
        
        ''' <summary>
        ''' Not nullable, so a new instance holds 0, which matches none of the STATUSCODEVALUES
        ''' members.
        ''' </summary>
        Private _STATUSCODE As STATUSCODEVALUES
        
        ''' <summary>
        ''' A reference type, so Nothing on save omits COMMENT. Any non-Nothing string, of any
        ''' length, is passed to SetValueIfNotNull.
        ''' </summary>
        Private _COMMENT As String
        
        ''' <summary>
        ''' Filled by SetValues from the item's ISSTEP field. A successful read always stores a
        ''' Boolean with HasValue set.
        ''' </summary>
        Private _ISSTEP As System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' Written on save when it has a value, using the same boxing rule as the other Guid
        ''' fields.
        ''' </summary>
        Private _EVENTID As System.Nullable(Of System.Guid)

        ''' <summary>
        ''' Public array fields rather than properties. Nothing means "not loaded" and is left out
        ''' of the save. An empty array is still sent.
        ''' </summary>
        Public PARTICIPANTS() As PARTICIPANTS_DATAITEM
''' <summary>
''' This is the interaction's own constituent. It is separate from the per-row CONSTITUENTID in
''' PARTICIPANTS_DATAITEM.
''' </summary>
Private _CONSTITUENTID As System.Nullable(Of System.Guid)
        
        Private _CONSTITUENTNAME As String
        
        ''' <summary>
        ''' Category and subcategory are stored independently. Nothing here ties the subcategory to
        ''' the category it belongs to.
        ''' </summary>
        Private _INTERACTIONCATEGORYID As System.Nullable(Of System.Guid)
        
        Private _INTERACTIONSUBCATEGORYID As System.Nullable(Of System.Guid)

        ''' <summary>
        ''' Follows the same Nothing-versus-empty rule as PARTICIPANTS. SetValues replaces the whole
        ''' array rather than updating rows in place.
        ''' </summary>
        Public SITES() As SITES_DATAITEM
''' <summary>
''' Not wrapped in Nullable. On save the value always goes through ToStorageString, and
''' SetValueIfNotNull leaves the field out only when that call returns Nothing.
''' </summary>
Private _EXPECTEDSTARTTIME As HourMinute
        
        Private _EXPECTEDENDTIME As HourMinute
        
        ''' <summary>
        ''' Nothing omits ISALLDAYEVENT on save. False with HasValue set is still sent, so "not all
        ''' day" and "unknown" reach the save differently.
        ''' </summary>
        Private _ISALLDAYEVENT As System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' Follows the same Nullable Guid rule as the other ID fields. It is read and written
        ''' independently of the four time fields.
        ''' </summary>
        Private _TIMEZONEENTRYID As System.Nullable(Of System.Guid)
        
        ''' <summary>
        ''' Same storage rule as EXPECTEDSTARTTIME: loaded from a string or an HourMinute, and saved
        ''' as a storage string.
        ''' </summary>
        Private _ACTUALSTARTTIME As HourMinute
        
        Private _ACTUALENDTIME As HourMinute

        ''' <summary>
        ''' Passes Nothing as the record ID to the base class. Every field keeps its type default,
        ''' including STATUSCODE at 0 and both row arrays at Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New(Nothing)
        End Sub

        ''' <summary>
        ''' The record ID comes from the request, so request must not be null. A null reply, or a
        ''' reply with no item, leaves every field at its default.
        ''' </summary>
        Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            ' The base constructor runs before the reply is checked. The record ID is therefore
            ' taken from the request even when the reply carries no data.
            MyBase.New(request.RecordID)
            ' SetValues copies only the fields present in the reply's item, so any field the item
            ' lacks stays at its default.
            If (reply IsNot Nothing) AndAlso (reply.DataFormItem IsNot Nothing) Then
                SetValues(reply.DataFormItem)
            End If
        End Sub
        
        ''' <summary>
        ''' A null item leaves every field at its default instead of failing.
        ''' </summary>
        Public Sub New(ByVal dfi As DataFormItem)
            ' This constructor has no explicit MyBase.New call, so the base class's parameterless
            ' constructor runs before this check.
            If Not dfi Is Nothing Then
                SetValues(dfi)
            End If
        End Sub
        
        ''' <summary>
        ''' The XML text goes to the base class's string overload, not straight to SetValues. The
        ''' base class's parameterless constructor still runs first.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub
        
        Public Property INTERACTIONTYPECODEID() As System.Nullable(Of System.Guid)
            Get
                Return _INTERACTIONTYPECODEID
            End Get
            Set
                _INTERACTIONTYPECODEID = value
            End Set
        End Property
        
        Public Property OBJECTIVE() As String
            Get
                Return _OBJECTIVE
            End Get
            Set
                _OBJECTIVE = value
            End Set
        End Property
        
        Public Property FUNDRAISERID() As System.Nullable(Of System.Guid)
            Get
                Return _FUNDRAISERID
            End Get
            Set
                _FUNDRAISERID = value
            End Set
        End Property
        
        Public Property EXPECTEDDATE() As System.Nullable(Of Date)
            Get
                Return _EXPECTEDDATE
            End Get
            Set
                _EXPECTEDDATE = value
            End Set
        End Property
        
        Public Property ACTUALDATE() As System.Nullable(Of Date)
            Get
                Return _ACTUALDATE
            End Get
            Set
                _ACTUALDATE = value
            End Set
        End Property
        
        ''' <summary>
        ''' The setter does no range check. A value outside the enum, such as 0 or 3, is held as it
        ''' is and is boxed and sent on save unchanged.
        ''' </summary>
        Public Property STATUSCODE() As STATUSCODEVALUES
            Get
                Return _STATUSCODE
            End Get
            Set
                _STATUSCODE = value
            End Set
        End Property
        
        Public Property COMMENT() As String
            Get
                Return _COMMENT
            End Get
            Set
                _COMMENT = value
            End Set
        End Property
        
        Public Property ISSTEP() As System.Nullable(Of Boolean)
            Get
                Return _ISSTEP
            End Get
            Set
                _ISSTEP = value
            End Set
        End Property
        
        Public Property EVENTID() As System.Nullable(Of System.Guid)
            Get
                Return _EVENTID
            End Get
            Set
                _EVENTID = value
            End Set
        End Property

        Public Property CONSTITUENTID() As System.Nullable(Of System.Guid)
            Get
                Return _CONSTITUENTID
            End Get
            Set
                _CONSTITUENTID = value
            End Set
        End Property
        
        Public Property CONSTITUENTNAME() As String
            Get
                Return _CONSTITUENTNAME
            End Get
            Set
                _CONSTITUENTNAME = value
            End Set
        End Property
        
        Public Property INTERACTIONCATEGORYID() As System.Nullable(Of System.Guid)
            Get
                Return _INTERACTIONCATEGORYID
            End Get
            Set
                _INTERACTIONCATEGORYID = value
            End Set
        End Property
        
        Public Property INTERACTIONSUBCATEGORYID() As System.Nullable(Of System.Guid)
            Get
                Return _INTERACTIONSUBCATEGORYID
            End Get
            Set
                _INTERACTIONSUBCATEGORYID = value
            End Set
        End Property

        Public Property EXPECTEDSTARTTIME() As HourMinute
            Get
                Return _EXPECTEDSTARTTIME
            End Get
            Set
                _EXPECTEDSTARTTIME = value
            End Set
        End Property
        
        Public Property EXPECTEDENDTIME() As HourMinute
            Get
                Return _EXPECTEDENDTIME
            End Get
            Set
                _EXPECTEDENDTIME = value
            End Set
        End Property
        
        Public Property ISALLDAYEVENT() As System.Nullable(Of Boolean)
            Get
                Return _ISALLDAYEVENT
            End Get
            Set
                _ISALLDAYEVENT = value
            End Set
        End Property

        Public Property TIMEZONEENTRYID() As System.Nullable(Of System.Guid)
            Get
                Return _TIMEZONEENTRYID
            End Get
            Set
                _TIMEZONEENTRYID = value
            End Set
        End Property
        
        Public Property ACTUALSTARTTIME() As HourMinute
            Get
                Return _ACTUALSTARTTIME
            End Get
            Set
                _ACTUALSTARTTIME = value
            End Set
        End Property
        
        Public Property ACTUALENDTIME() As HourMinute
            Get
                Return _ACTUALENDTIME
            End Get
            Set
                _ACTUALENDTIME = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns the spec ID held by InteractionEditForm4 whatever RecordID is set, so every
        ''' instance of this class reports the same form.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid 
            Get
                Return InteractionEditForm4.SpecId 
            End Get

        End Property
        
        ''' <summary>
        ''' Builds a new DataFormItem on each call from the current property values. The instance
        ''' itself is not changed by the call.
        ''' </summary>
        Public Overrides Function ToDataFormItem() As DataFormItem
            Return BuildDataFormItemForSave
        End Function
        
        ''' <summary>
        ''' Each field is only overwritten when the item holds it. Fields that are absent keep their
        ''' current values, so calling this on a filled instance merges rather than resets.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)           
            Dim blankValue As Object = Nothing
            Dim dataFormFieldValue As DataFormFieldValue = Nothing
            ' The Guid is read into a plain Guid local and widened into the Nullable property only
            ' when the try call reports success. On failure the property keeps its current value.
            Dim fieldValue_INTERACTIONTYPECODEID As System.Guid = System.Guid.Empty
            dataFormFieldValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("INTERACTIONTYPECODEID", fieldValue_INTERACTIONTYPECODEID) Then
                Me.INTERACTIONTYPECODEID = fieldValue_INTERACTIONTYPECODEID
            End If
            ' A string local, so a successful read assigns whatever reference the call yields,
            ' Nothing included.
            Dim fieldValue_OBJECTIVE As String = Nothing
            dataFormFieldValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("OBJECTIVE", fieldValue_OBJECTIVE) Then
                Me.OBJECTIVE = fieldValue_OBJECTIVE
            End If
            Dim fieldValue_FUNDRAISERID As System.Guid = System.Guid.Empty
            dataFormFieldValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("FUNDRAISERID", fieldValue_FUNDRAISERID) Then
                Me.FUNDRAISERID = fieldValue_FUNDRAISERID
            End If
            ' Read into a nullable local, so the property receives the local's Nullable value as
            ' it comes, with or without a value.
            Dim fieldValue_EXPECTEDDATE As Date?
            dataFormFieldValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("EXPECTEDDATE", fieldValue_EXPECTEDDATE) Then
                Me.EXPECTEDDATE = fieldValue_EXPECTEDDATE
            End If
            Dim fieldValue_ACTUALDATE As Date?
            dataFormFieldValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ACTUALDATE", fieldValue_ACTUALDATE) Then
                Me.ACTUALDATE = fieldValue_ACTUALDATE
            End If
            ' Read as a Byte and then cast. CType does not check enum values, so a stored code
            ' with no matching member is kept as an undefined enum value.
            Dim fieldValue_STATUSCODE As Byte = 0
            dataFormFieldValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("STATUSCODE", fieldValue_STATUSCODE) Then
                Me.STATUSCODE = CType(fieldValue_STATUSCODE, STATUSCODEVALUES)
            End If
            Dim fieldValue_COMMENT As String = Nothing
            dataFormFieldValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("COMMENT", fieldValue_COMMENT) Then
                Me.COMMENT = fieldValue_COMMENT
            End If
            ' A plain Boolean local, so a successful read always gives ISSTEP a value, either True
            ' or False, with HasValue set.
            Dim fieldValue_ISSTEP As Boolean = False
            dataFormFieldValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ISSTEP", fieldValue_ISSTEP) Then
                Me.ISSTEP = fieldValue_ISSTEP
            End If
            ' Same Guid-to-Nullable widening as INTERACTIONTYPECODEID. A failed read leaves
            ' EVENTID unchanged.
            Dim fieldValue_EVENTID As System.Guid = System.Guid.Empty
            dataFormFieldValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("EVENTID", fieldValue_EVENTID) Then
                Me.EVENTID = fieldValue_EVENTID
            End If

            ' The raw DataFormFieldValue is fetched with TryGetValue, because the list is
            ' converted row by row below rather than assigned in one step.
            Dim dataListValue_PARTICIPANTS As Object = Nothing
            Dim dataListFieldValue_PARTICIPANTS As DataFormFieldValue = Nothing
            ' If PARTICIPANTS is absent, null or DBNull, the current array is left as it is.
            ' Otherwise the array is replaced wholesale, in the order the items arrive.
            If dfi.TryGetValue("PARTICIPANTS", dataListFieldValue_PARTICIPANTS) Then
                If dataListFieldValue_PARTICIPANTS IsNot Nothing Then
                    dataListValue_PARTICIPANTS = dataListFieldValue_PARTICIPANTS.Value
                    If (dataListValue_PARTICIPANTS IsNot Nothing) AndAlso (dataListValue_PARTICIPANTS IsNot DBNull.Value) Then
                        ' This is late-bound member access on an Object, so it only compiles with
                        ' Option Strict Off.
                        dataListValue_PARTICIPANTS = dataListValue_PARTICIPANTS.Items
                        If dataListValue_PARTICIPANTS IsNot Nothing Then
                            Dim resultList As List(Of PARTICIPANTS_DATAITEM) = New List(Of PARTICIPANTS_DATAITEM)
                            ' Every element must be a DataFormItem, or the cast fails at run time.
                            For Each item As DataFormItem In dataListValue_PARTICIPANTS
                                ' Each incoming row fills a new PARTICIPANTS_DATAITEM, so old rows
                                ' never merge with new ones. For example, three held rows and an
                                ' incoming list of one leave an array of one.
                                Dim resultItem As PARTICIPANTS_DATAITEM = New PARTICIPANTS_DATAITEM()
                                resultItem.SetValues(item)
                                resultList.Add(resultItem)
                            Next
                            ' The typed array passes through the Object variable and is narrowed
                            ' back when assigned to PARTICIPANTS. Like the Items access, this
                            ' relies on late binding.
                            dataListValue_PARTICIPANTS = resultList.ToArray()
                            Me.PARTICIPANTS = dataListValue_PARTICIPANTS
                        End If
                    End If
                End If
            End If

            ' Same Guid-to-Nullable widening as the other ID fields. A failed read leaves
            ' CONSTITUENTID as it was.
            Dim fieldValue_CONSTITUENTID As System.Guid = System.Guid.Empty
            dataFormFieldValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", fieldValue_CONSTITUENTID) Then
                Me.CONSTITUENTID = fieldValue_CONSTITUENTID
            End If
            ' String read. A successful read can set CONSTITUENTNAME to Nothing if the call yields
            ' Nothing.
            Dim fieldValue_CONSTITUENTNAME As String = Nothing
            dataFormFieldValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", fieldValue_CONSTITUENTNAME) Then
                Me.CONSTITUENTNAME = fieldValue_CONSTITUENTNAME
            End If
            ' Category and subcategory are read separately. Either one can change while the other
            ' keeps an older value.
            Dim fieldValue_INTERACTIONCATEGORYID As System.Guid = System.Guid.Empty
            dataFormFieldValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("INTERACTIONCATEGORYID", fieldValue_INTERACTIONCATEGORYID) Then
                Me.INTERACTIONCATEGORYID = fieldValue_INTERACTIONCATEGORYID
            End If
            Dim fieldValue_INTERACTIONSUBCATEGORYID As System.Guid = System.Guid.Empty
            dataFormFieldValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("INTERACTIONSUBCATEGORYID", fieldValue_INTERACTIONSUBCATEGORYID) Then
                Me.INTERACTIONSUBCATEGORYID = fieldValue_INTERACTIONSUBCATEGORYID
            End If

            Dim dataListValue_SITES As Object = Nothing
            Dim dataListFieldValue_SITES As DataFormFieldValue = Nothing
            ' Same rules as PARTICIPANTS: absent, null or DBNull keeps the current array, and
            ' anything else replaces it.
            If dfi.TryGetValue("SITES", dataListFieldValue_SITES) Then
                If dataListFieldValue_SITES IsNot Nothing Then
                    dataListValue_SITES = dataListFieldValue_SITES.Value
                    If (dataListValue_SITES IsNot Nothing) AndAlso (dataListValue_SITES IsNot DBNull.Value) Then
                        dataListValue_SITES = dataListValue_SITES.Items
                        If dataListValue_SITES IsNot Nothing Then
                            Dim resultList As List(Of SITES_DATAITEM) = New List(Of SITES_DATAITEM)
                            For Each item As DataFormItem In dataListValue_SITES
                                ' Each incoming site row fills a new SITES_DATAITEM, so rows are
                                ' rebuilt rather than updated. Old row objects are dropped with
                                ' the old array.
                                Dim resultItem As SITES_DATAITEM = New SITES_DATAITEM()
                                resultItem.SetValues(item)
                                resultList.Add(resultItem)
                            Next
                            ' Narrowed back to SITES_DATAITEM() on assignment through the Object
                            ' variable, as with PARTICIPANTS.
                            dataListValue_SITES = resultList.ToArray()
                            Me.SITES = dataListValue_SITES
                        End If
                    End If
                End If
            End If

            ' Fetched as a raw value rather than through TryGetValueForPropertyAssignment, because
            ' the value may be a string or an HourMinute and each form takes a different path
            ' below.
            Dim possiblyNullValue_EXPECTEDSTARTTIME As Object = Nothing
            Dim possiblyNullFieldValue_EXPECTEDSTARTTIME As DataFormFieldValue = Nothing
            If dfi.TryGetValue("EXPECTEDSTARTTIME", possiblyNullFieldValue_EXPECTEDSTARTTIME) Then
                If possiblyNullFieldValue_EXPECTEDSTARTTIME IsNot Nothing Then
                    possiblyNullValue_EXPECTEDSTARTTIME = possiblyNullFieldValue_EXPECTEDSTARTTIME.Value
                    If possiblyNullValue_EXPECTEDSTARTTIME IsNot Nothing AndAlso possiblyNullValue_EXPECTEDSTARTTIME IsNot DBNull.Value Then
                        ' A time can arrive either as its string storage form or as an HourMinute.
                        ' Strings are parsed with the same format that ToStorageString writes on
                        ' save.
                        If TypeOf possiblyNullValue_EXPECTEDSTARTTIME Is System.String Then
                            Me.EXPECTEDSTARTTIME = DataListUtility.DataListStringValueToHourMinute(CType(possiblyNullValue_EXPECTEDSTARTTIME, String))
                        Else
                            ' Any other non-string value must be convertible to HourMinute,
                            ' otherwise the cast throws.
                            Me.EXPECTEDSTARTTIME = CType(possiblyNullValue_EXPECTEDSTARTTIME, HourMinute)
                        End If
                    End If
                End If
            End If

            ' Same string-or-HourMinute handling as the expected start time. A null or DBNull
            ' value keeps the current end time.
            Dim possiblyNullValue_EXPECTEDENDTIME As Object = Nothing
            Dim possiblyNullFieldValue_EXPECTEDENDTIME As DataFormFieldValue = Nothing
            If dfi.TryGetValue("EXPECTEDENDTIME", possiblyNullFieldValue_EXPECTEDENDTIME) Then
                If possiblyNullFieldValue_EXPECTEDENDTIME IsNot Nothing Then
                    possiblyNullValue_EXPECTEDENDTIME = possiblyNullFieldValue_EXPECTEDENDTIME.Value
                    If possiblyNullValue_EXPECTEDENDTIME IsNot Nothing AndAlso possiblyNullValue_EXPECTEDENDTIME IsNot DBNull.Value Then
                        If TypeOf possiblyNullValue_EXPECTEDENDTIME Is System.String Then
                            Me.EXPECTEDENDTIME = DataListUtility.DataListStringValueToHourMinute(CType(possiblyNullValue_EXPECTEDENDTIME, String))
                        Else
                            Me.EXPECTEDENDTIME = CType(possiblyNullValue_EXPECTEDENDTIME, HourMinute)
                        End If
                    End If
                End If
            End If

            ' A plain Boolean local, so a successful read always stores True or False with
            ' HasValue set, never Nothing.
            Dim fieldValue_ISALLDAYEVENT As Boolean = False
            dataFormFieldValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ISALLDAYEVENT", fieldValue_ISALLDAYEVENT) Then
                Me.ISALLDAYEVENT = fieldValue_ISALLDAYEVENT
            End If
            ' Same Guid-to-Nullable widening as the other ID fields.
            Dim fieldValue_TIMEZONEENTRYID As System.Guid = System.Guid.Empty
            dataFormFieldValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("TIMEZONEENTRYID", fieldValue_TIMEZONEENTRYID) Then
                Me.TIMEZONEENTRYID = fieldValue_TIMEZONEENTRYID
            End If
            Dim possiblyNullValue_ACTUALSTARTTIME As Object = Nothing
            Dim possiblyNullFieldValue_ACTUALSTARTTIME As DataFormFieldValue = Nothing
            If dfi.TryGetValue("ACTUALSTARTTIME", possiblyNullFieldValue_ACTUALSTARTTIME) Then
                If possiblyNullFieldValue_ACTUALSTARTTIME IsNot Nothing Then
                    possiblyNullValue_ACTUALSTARTTIME = possiblyNullFieldValue_ACTUALSTARTTIME.Value
                    ' Null or DBNull leaves the current actual start time unchanged, the same as
                    ' when the field is missing.
                    If possiblyNullValue_ACTUALSTARTTIME IsNot Nothing AndAlso possiblyNullValue_ACTUALSTARTTIME IsNot DBNull.Value Then
                        If TypeOf possiblyNullValue_ACTUALSTARTTIME Is System.String Then
                            Me.ACTUALSTARTTIME = DataListUtility.DataListStringValueToHourMinute(CType(possiblyNullValue_ACTUALSTARTTIME, String))
                        Else
                            Me.ACTUALSTARTTIME = CType(possiblyNullValue_ACTUALSTARTTIME, HourMinute)
                        End If
                    End If
                End If
            End If

            ' Same three outcomes as the other times. A string is parsed through DataListUtility,
            ' an HourMinute is cast, and null or DBNull keeps the current value.
            Dim possiblyNullValue_ACTUALENDTIME As Object = Nothing
            Dim possiblyNullFieldValue_ACTUALENDTIME As DataFormFieldValue = Nothing
            If dfi.TryGetValue("ACTUALENDTIME", possiblyNullFieldValue_ACTUALENDTIME) Then
                If possiblyNullFieldValue_ACTUALENDTIME IsNot Nothing Then
                    possiblyNullValue_ACTUALENDTIME = possiblyNullFieldValue_ACTUALENDTIME.Value
                    If possiblyNullValue_ACTUALENDTIME IsNot Nothing AndAlso possiblyNullValue_ACTUALENDTIME IsNot DBNull.Value Then
                        If TypeOf possiblyNullValue_ACTUALENDTIME Is System.String Then
                            Me.ACTUALENDTIME = DataListUtility.DataListStringValueToHourMinute(CType(possiblyNullValue_ACTUALENDTIME, String))
                        Else
                            Me.ACTUALENDTIME = CType(possiblyNullValue_ACTUALENDTIME, HourMinute)
                        End If
                    End If
                End If
            End If

        End Sub
        
        ''' <summary>
        ''' ISSTEP, CONSTITUENTID and CONSTITUENTNAME are loaded but never written here. Changes to
        ''' them on the client are not saved through this form.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            ' Starts from an empty item, so only what the Set calls below add is sent. Fields
            ' never written here cannot reach the save from this class.
            Dim dataFormItem As DataFormItem = New DataFormItem            
            Dim possiblyNullValue As Object = Nothing
            ' Boxing a Nullable without a value gives Nothing, which SetValueIfNotNull skips. For
            ' example, INTERACTIONTYPECODEID = Nothing is omitted, while Guid.Empty with HasValue
            ' set is boxed and sent.
            possiblyNullValue = Me.INTERACTIONTYPECODEID
            dataFormItem.SetValueIfNotNull("INTERACTIONTYPECODEID", possiblyNullValue)
            possiblyNullValue = Me.OBJECTIVE
            dataFormItem.SetValueIfNotNull("OBJECTIVE", possiblyNullValue)
            possiblyNullValue = Me.FUNDRAISERID
            dataFormItem.SetValueIfNotNull("FUNDRAISERID", possiblyNullValue)
            ' The Date? boxes to a Date or to Nothing, so an unset expected date is left out
            ' rather than sent as a default date.
            possiblyNullValue = Me.EXPECTEDDATE
            dataFormItem.SetValueIfNotNull("EXPECTEDDATE", possiblyNullValue)
            possiblyNullValue = Me.ACTUALDATE
            dataFormItem.SetValueIfNotNull("ACTUALDATE", possiblyNullValue)
            ' A boxed enum is never Nothing, so STATUSCODE is always sent, including the default
            ' 0.
            possiblyNullValue = Me.STATUSCODE
            dataFormItem.SetValueIfNotNull("STATUSCODE", possiblyNullValue)
            ' A Nothing COMMENT is left out. Otherwise the string reference is handed over as it
            ' is.
            possiblyNullValue = Me.COMMENT
            dataFormItem.SetValueIfNotNull("COMMENT", possiblyNullValue)
            possiblyNullValue = Me.EVENTID
            dataFormItem.SetValueIfNotNull("EVENTID", possiblyNullValue)
            possiblyNullValue = Me.PARTICIPANTS
            ' Each row is turned into its own DataFormItem. A null array leaves PARTICIPANTS out
            ' of the save, while an empty array sends an empty list.
            If (possiblyNullValue IsNot Nothing) AndAlso (possiblyNullValue IsNot DBNull.Value) Then
                        ' The rows are collected as DataFormItems, and possiblyNullValue is then
                        ' replaced by that array. The list therefore goes out as nested items, not
                        ' as row objects. For example, two rows become a DataFormItem array of
                        ' length 2.
                        Dim dataFormItems As List(Of DataFormItem) = New List(Of DataFormItem)
                        Dim resultCheck As DataFormItem = Nothing
                        ' A null element in the array throws here, because
                        ' BuildDataFormItemForSave is called on it.
                        For Each item As PARTICIPANTS_DATAITEM In possiblyNullValue
                            resultCheck = item.BuildDataFormItemForSave()
                            dataFormItems.Add(resultCheck)
                        Next
                        ' After this step possiblyNullValue holds only DataFormItem elements,
                        ' which SetValueIfNotNull receives below.
                        possiblyNullValue = dataFormItems.ToArray()
                    End If
            ' At this point the value is either Nothing, when PARTICIPANTS was Nothing, or the
            ' converted item array, possibly empty.
            dataFormItem.SetValueIfNotNull("PARTICIPANTS", possiblyNullValue)
            possiblyNullValue = Me.INTERACTIONCATEGORYID
            dataFormItem.SetValueIfNotNull("INTERACTIONCATEGORYID", possiblyNullValue)
            possiblyNullValue = Me.INTERACTIONSUBCATEGORYID
            ' Written independently of INTERACTIONCATEGORYID. Neither value is checked against the
            ' other here.
            dataFormItem.SetValueIfNotNull("INTERACTIONSUBCATEGORYID", possiblyNullValue)
            possiblyNullValue = Me.SITES
            ' Same conversion as PARTICIPANTS. The order of the rows is kept.
            If (possiblyNullValue IsNot Nothing) AndAlso (possiblyNullValue IsNot DBNull.Value) Then
                        ' Rows are converted in array order. Each conversion builds a new item
                        ' from that row's ID and SITEID.
                        Dim dataFormItems As List(Of DataFormItem) = New List(Of DataFormItem)
                        Dim resultCheck As DataFormItem = Nothing
                        For Each item As SITES_DATAITEM In possiblyNullValue
                            resultCheck = item.BuildDataFormItemForSave()
                            dataFormItems.Add(resultCheck)
                        Next
                        possiblyNullValue = dataFormItems.ToArray()
                    End If
            ' SetValueIfNotNull receives Nothing, when SITES was Nothing, or the converted array,
            ' which is empty when SITES is an empty array.
            dataFormItem.SetValueIfNotNull("SITES", possiblyNullValue)
            ' Times are sent as storage strings, which SetValues can parse back when the form is
            ' loaded again.
            possiblyNullValue = Me.EXPECTEDSTARTTIME.ToStorageString()
            dataFormItem.SetValueIfNotNull("EXPECTEDSTARTTIME", possiblyNullValue)
            possiblyNullValue = Me.EXPECTEDENDTIME.ToStorageString()
            dataFormItem.SetValueIfNotNull("EXPECTEDENDTIME", possiblyNullValue)
            ' A boxed Nullable(Of Boolean) is Nothing only when it has no value. False with
            ' HasValue set is therefore sent, and only Nothing is left out.
            possiblyNullValue = Me.ISALLDAYEVENT
            dataFormItem.SetValueIfNotNull("ISALLDAYEVENT", possiblyNullValue)
            ' Follows the same boxing rule as the other ID fields, so an unset time zone entry is
            ' not sent.
            possiblyNullValue = Me.TIMEZONEENTRYID
            dataFormItem.SetValueIfNotNull("TIMEZONEENTRYID", possiblyNullValue)
            ' The actual times use the same storage-string path as the expected times, so
            ' SetValues can read them back through DataListUtility.
            possiblyNullValue = Me.ACTUALSTARTTIME.ToStorageString()
            dataFormItem.SetValueIfNotNull("ACTUALSTARTTIME", possiblyNullValue)
            possiblyNullValue = Me.ACTUALENDTIME.ToStorageString()
            dataFormItem.SetValueIfNotNull("ACTUALENDTIME", possiblyNullValue)

            Return dataFormItem
        End Function
        
        ''' <summary>
        ''' Overriding this routes any load done through the base type into SetValues, with the same
        ''' rule that fields absent from the item keep their values.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

        ''' <summary>
        ''' One participant row. Each value is optional and is left out of the saved row when null.
        ''' </summary>
        Public NotInheritable Class PARTICIPANTS_DATAITEM
            ''' <summary>
            ''' Nullable, so a row whose ID is unset sends no ID field. Only the two values held
            ''' here go into the saved row.
            ''' </summary>
            Private _ID As System.Nullable(Of System.Guid)

            ''' <summary>
            ''' This is the participant's constituent for this row. It is distinct from the outer
            ''' form's CONSTITUENTID.
            ''' </summary>
            Private _CONSTITUENTID As System.Nullable(Of System.Guid)
            Public Property ID() As System.Nullable(Of System.Guid)
                Get
                    Return _ID
                End Get
                Set
                    _ID = value
                End Set
            End Property

            Public Property CONSTITUENTID() As System.Nullable(Of System.Guid)
                Get
                    Return _CONSTITUENTID
                End Get
                Set
                    _CONSTITUENTID = value
                End Set
            End Property

            ''' <summary>
            ''' Only the fields present in the row are assigned. Absent fields stay Nothing on a new
            ''' row.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As DataFormItem)
                Dim blankValue As Object = Nothing
                Dim dataFormFieldValue As DataFormFieldValue = Nothing
                ' Read into a plain Guid and widened into the Nullable property only on success. A
                ' row built fresh keeps Nothing for any field it lacks.
                Dim fieldValue_ID As System.Guid = System.Guid.Empty
                dataFormFieldValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("ID", fieldValue_ID) Then
                    Me.ID = fieldValue_ID
                End If
                Dim fieldValue_CONSTITUENTID As System.Guid = System.Guid.Empty
                dataFormFieldValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", fieldValue_CONSTITUENTID) Then
                    Me.CONSTITUENTID = fieldValue_CONSTITUENTID
                End If
            End Sub

            ''' <summary>
            ''' Builds a new item on every call, so changes to this row after a save need another
            ''' build.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As DataFormItem
                ' Only ID and CONSTITUENTID are written, and each is left out when it has no
                ' value. A row with both unset gives an empty item.
                Dim dataFormItem As DataFormItem = New DataFormItem
                Dim possiblyNullValue As Object = Nothing
                possiblyNullValue = Me.ID
                dataFormItem.SetValueIfNotNull("ID", possiblyNullValue)
                possiblyNullValue = Me.CONSTITUENTID
                dataFormItem.SetValueIfNotNull("CONSTITUENTID", possiblyNullValue)

                Return dataFormItem
            End Function
        End Class

        ''' <summary>
        ''' One site row. Each value is optional and is left out of the saved row when null.
        ''' </summary>
        Public NotInheritable Class SITES_DATAITEM
            ''' <summary>
            ''' Nullable. An unset ID is left out of the saved site row by the boxing rule in
            ''' BuildDataFormItemForSave.
            ''' </summary>
            Private _ID As System.Nullable(Of System.Guid)

            Private _SITEID As System.Nullable(Of System.Guid)
            Public Property ID() As System.Nullable(Of System.Guid)
                Get
                    Return _ID
                End Get
                Set
                    _ID = value
                End Set
            End Property

            Public Property SITEID() As System.Nullable(Of System.Guid)
                Get
                    Return _SITEID
                End Get
                Set
                    _SITEID = value
                End Set
            End Property

            ''' <summary>
            ''' Only the fields present in the row are assigned. Absent fields stay Nothing on a new
            ''' row.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As DataFormItem)
                Dim blankValue As Object = Nothing
                Dim dataFormFieldValue As DataFormFieldValue = Nothing
                ' Read into a plain Guid and widened into the Nullable property only when the try
                ' call succeeds.
                Dim fieldValue_ID As System.Guid = System.Guid.Empty
                dataFormFieldValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("ID", fieldValue_ID) Then
                    Me.ID = fieldValue_ID
                End If
                Dim fieldValue_SITEID As System.Guid = System.Guid.Empty
                dataFormFieldValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("SITEID", fieldValue_SITEID) Then
                    Me.SITEID = fieldValue_SITEID
                End If
            End Sub

            ''' <summary>
            ''' Builds a new item on every call, writing ID and SITEID only when each has a value. A
            ''' row with both unset gives an empty item.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As DataFormItem
                Dim dataFormItem As DataFormItem = New DataFormItem
                Dim possiblyNullValue As Object = Nothing
                possiblyNullValue = Me.ID
                dataFormItem.SetValueIfNotNull("ID", possiblyNullValue)
                possiblyNullValue = Me.SITEID
                dataFormItem.SetValueIfNotNull("SITEID", possiblyNullValue)

                Return dataFormItem
            End Function
        End Class

        ''' <summary>
        ''' The numbers are the stored status codes and are cast straight from the loaded Byte.
        ''' Renumbering a member would change which status a stored value maps to. There is no
        ''' member for 3 or for 0.
        ''' </summary>
        Public Enum STATUSCODEVALUES
            ''' <summary>
            ''' Pending is 1, and members are matched only by number. A stored 1 becomes Pending
            ''' whatever name it has elsewhere.
            ''' </summary>
            Pending = 1
            Completed = 2
            ''' <summary>
            ''' CType(3, STATUSCODEVALUES) gives an undefined value whose ToString returns "3", not
            ''' a member name.
            ''' </summary>
            Canceled = 4
            Declined = 5
        End Enum
    End Class
End Namespace
