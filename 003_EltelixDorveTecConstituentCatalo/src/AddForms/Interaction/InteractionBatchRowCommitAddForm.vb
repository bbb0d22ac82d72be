' Carries one interaction row between the data-form service and its callers. The static
' InteractionBatchRowCommitAddForm builds a load request for its SpecId and fetches the result as
' an InteractionBatchRowCommitAddFormData. That data class fills its fields from a DataFormItem
' through SetValues, which every loading constructor and SetValuesFromDataFormItem route into. It
' writes the fields back through ToDataFormItem and BuildDataFormItemForSave. Participant and site
' rows travel as nested DataFormItem arrays, and each row is converted by its own item class in
' both directions. Times are read either as text or as HourMinute values, but they are always
' written as storage strings.
Imports Eltelix.DorveTec.WebAPI
Namespace AddForms.Interaction
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>  _
    Public NotInheritable Class InteractionBatchRowCommitAddForm
        
        ''' <summary>
        ''' Read both by CreateLoadRequest and by the data class's DataFormInstanceID, so loading
        ''' and saving refer to the same form spec.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid
        
        ''' <summary>
        ''' The constructor is private, so nothing outside can create an instance; everything else
        ''' this class offers is Shared.
        ''' </summary>
        Private Sub New()
            MyBase.New
        End Sub
        
        Public Shared ReadOnly Property SpecId As System.Guid
            Get
                Return _specId
            End Get
        End Property
        
        ''' <summary>
        ''' Builds a bare load request for this form's spec. Callers may adjust it before passing it
        ''' to the two-argument LoadData.
        ''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, InteractionBatchRowCommitAddForm._specId)
        End Function
        
        ''' <summary>
        ''' Creates the default request and delegates to the overload below, so both overloads end
        ''' in the same GetFormData call.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As InteractionBatchRowCommitAddFormData
            Dim request As ServiceProxy.DataFormLoadRequest = InteractionBatchRowCommitAddForm.CreateLoadRequest(provider)
            Return InteractionBatchRowCommitAddForm.LoadData(provider, request)
        End Function
        
        ''' <summary>
        ''' Sends the given request through DataFormServices.GetFormData, typed to
        ''' InteractionBatchRowCommitAddFormData, so the reply comes back as this form's data class.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As InteractionBatchRowCommitAddFormData
            Return DataFormServices.GetFormData(Of InteractionBatchRowCommitAddFormData)(provider, request)
        End Function
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>  _
    Public NotInheritable Class InteractionBatchRowCommitAddFormData
        Inherits AddFormData
        
        ''' <summary>
        ''' Every constructor sets this to False. SetValues overwrites it only when the item carries
        ''' a VALIDATEONLY value.
        ''' </summary>
        Private _VALIDATEONLY As System.Nullable(Of Boolean)
        
        Private _INTERACTIONID As System.Nullable(Of System.Guid)
        
        Private _CONSTITUENTID As System.Nullable(Of System.Guid)
        
        Private _CUSTOMIDENTIFIER As String
        
        Private _INTERACTIONTYPECODEID As System.Nullable(Of System.Guid)
        
        Private _OBJECTIVE As String
        
        Private _FUNDRAISERID As System.Nullable(Of System.Guid)
        
        Private _EXPECTEDDATE As System.Nullable(Of Date)
        
        Private _ACTUALDATE As System.Nullable(Of Date)
        
        ''' <summary>
        ''' This enum field has no initialiser, so it holds 0 until SetValues or a caller assigns
        ''' it. The value 0 matches no named STATUSCODEVALUES member.
        ''' </summary>
        Private _STATUSCODE As STATUSCODEVALUES
        
        Private _COMMENT As String
        
        Private _EVENTID As System.Nullable(Of System.Guid)
        
        ''' <summary>
        ''' A public array field rather than a property. SetValues replaces the whole array, and
        ''' BuildDataFormItemForSave converts each element back. The field stays Nothing when no
        ''' participants were loaded or set.
        ''' </summary>
        Public PARTICIPANTS As PARTICIPANTS_DATAITEM()
        
        Private _INTERACTIONCATEGORYID As System.Nullable(Of System.Guid)
        
        Private _INTERACTIONSUBCATEGORYID As System.Nullable(Of System.Guid)
        
        Public SITES As SITES_DATAITEM()
        
        ''' <summary>
        ''' Stored as HourMinute, but SetValues accepts it from the item either as text or as an
        ''' HourMinute. BuildDataFormItemForSave writes it back as ToStorageString text; the other
        ''' three time fields work the same way.
        ''' </summary>
        Private _EXPECTEDSTARTTIME As HourMinute
        
        Private _EXPECTEDENDTIME As HourMinute
        
        Private _TIMEZONEENTRYID As System.Nullable(Of System.Guid)
        
        Private _ACTUALSTARTTIME As HourMinute
        
        Private _ACTUALENDTIME As HourMinute
        
        Public Sub New()
            MyBase.New
            Me._VALIDATEONLY = CType(False,System.Nullable(Of Boolean))
        End Sub
        
        ''' <summary>
        ''' Used for service replies. A missing reply, or a reply without a DataFormItem, leaves the
        ''' constructor defaults in place rather than failing.
        ''' </summary>
        Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
            MyBase.New
            Me._VALIDATEONLY = CType(False,System.Nullable(Of Boolean))
            If ((Not (reply) Is Nothing)  _
                        AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub
        
        ''' <summary>
        ''' Fills the object from an already parsed item. SetValues returns at once on Nothing, so
        ''' passing Nothing gives an object holding only the VALIDATEONLY default.
        ''' </summary>
        Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            MyBase.New
            Me._VALIDATEONLY = CType(False,System.Nullable(Of Boolean))
            Me.SetValues(dfi)
        End Sub
        
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New
            Me._VALIDATEONLY = CType(False,System.Nullable(Of Boolean))
            ' Hands the raw XML text to the inherited string overload of
            ' SetValuesFromDataFormItem. The DataFormItem overload further down forwards to
            ' SetValues.
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub
        
        Public Property VALIDATEONLY As System.Nullable(Of Boolean)
            Get
                Return Me._VALIDATEONLY
            End Get
            Set
                Me._VALIDATEONLY = value
            End Set
        End Property
        
        Public Property INTERACTIONID As System.Nullable(Of System.Guid)
            Get
                Return Me._INTERACTIONID
            End Get
            Set
                Me._INTERACTIONID = value
            End Set
        End Property
        
        Public Property CONSTITUENTID As System.Nullable(Of System.Guid)
            Get
                Return Me._CONSTITUENTID
            End Get
            Set
                Me._CONSTITUENTID = value
            End Set
        End Property
        
        Public Property CUSTOMIDENTIFIER As String
            Get
                Return Me._CUSTOMIDENTIFIER
            End Get
            Set
                Me._CUSTOMIDENTIFIER = value
            End Set
        End Property
        
        Public Property INTERACTIONTYPECODEID As System.Nullable(Of System.Guid)
            Get
                Return Me._INTERACTIONTYPECODEID
            End Get
            Set
                Me._INTERACTIONTYPECODEID = value
            End Set
        End Property
        
        Public Property OBJECTIVE As String
            Get
                Return Me._OBJECTIVE
            End Get
            Set
                Me._OBJECTIVE = value
            End Set
        End Property
        
        Public Property FUNDRAISERID As System.Nullable(Of System.Guid)
            Get
                Return Me._FUNDRAISERID
            End Get
            Set
                Me._FUNDRAISERID = value
            End Set
        End Property
        
        Public Property EXPECTEDDATE As System.Nullable(Of Date)
            Get
                Return Me._EXPECTEDDATE
            End Get
            Set
                Me._EXPECTEDDATE = value
            End Set
        End Property
        
        Public Property ACTUALDATE As System.Nullable(Of Date)
            Get
                Return Me._ACTUALDATE
            End Get
            Set
                Me._ACTUALDATE = value
            End Set
        End Property
        
        Public Property STATUSCODE As STATUSCODEVALUES
            Get
                Return Me._STATUSCODE
            End Get
            Set
                Me._STATUSCODE = value
            End Set
        End Property
        
        Public Property COMMENT As String
            Get
                Return Me._COMMENT
            End Get
            Set
                Me._COMMENT = value
            End Set
        End Property
        
        Public Property EVENTID As System.Nullable(Of System.Guid)
            Get
                Return Me._EVENTID
            End Get
            Set
                Me._EVENTID = value
            End Set
        End Property
        
        Public Property INTERACTIONCATEGORYID As System.Nullable(Of System.Guid)
            Get
                Return Me._INTERACTIONCATEGORYID
            End Get
            Set
                Me._INTERACTIONCATEGORYID = value
            End Set
        End Property
        
        Public Property INTERACTIONSUBCATEGORYID As System.Nullable(Of System.Guid)
            Get
                Return Me._INTERACTIONSUBCATEGORYID
            End Get
            Set
                Me._INTERACTIONSUBCATEGORYID = value
            End Set
        End Property
        
        Public Property EXPECTEDSTARTTIME As HourMinute
            Get
                Return Me._EXPECTEDSTARTTIME
            End Get
            Set
                Me._EXPECTEDSTARTTIME = value
            End Set
        End Property
        
        Public Property EXPECTEDENDTIME As HourMinute
            Get
                Return Me._EXPECTEDENDTIME
            End Get
            Set
                Me._EXPECTEDENDTIME = value
            End Set
        End Property
        
        Public Property TIMEZONEENTRYID As System.Nullable(Of System.Guid)
            Get
                Return Me._TIMEZONEENTRYID
            End Get
            Set
                Me._TIMEZONEENTRYID = value
            End Set
        End Property
        
        Public Property ACTUALSTARTTIME As HourMinute
            Get
                Return Me._ACTUALSTARTTIME
            End Get
            Set
                Me._ACTUALSTARTTIME = value
            End Set
        End Property
        
        Public Property ACTUALENDTIME As HourMinute
            Get
                Return Me._ACTUALENDTIME
            End Get
            Set
                Me._ACTUALENDTIME = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reports the same spec id the loader uses, which ties a saved item to the form it was
        ''' loaded from.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
            Get
                Return InteractionBatchRowCommitAddForm.SpecId
            End Get
        End Property
        
        ''' <summary>
        ''' On the save path, each call returns a fresh DataFormItem built from the current field
        ''' values.
        ''' </summary>
        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Return Me.BuildDataFormItemForSave
        End Function
        
        ''' <summary>
        ''' Copies each recognised field out of dfi in declaration order. A field is assigned only
        ''' when its key is found, so any key absent from the item leaves the value the object
        ''' already held; for example, VALIDATEONLY stays False.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            If (dfi Is Nothing) Then
                Return
            End If
            Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            Dim list As Object = Nothing
            Dim tmpValue As String = Nothing
            Dim tmpBool As Boolean = False
            tmpBool = CType(Nothing,Boolean)
            If dfi.TryGetValueForPropertyAssignment("VALIDATEONLY", tmpBool) Then
                Me.VALIDATEONLY = tmpBool
            End If
            Dim tmpGuid As System.Guid = System.Guid.Empty
            ' Each scalar lookup resets its temporary first, so a value read for one key cannot
            ' carry into a later key's assignment.
            tmpGuid = CType(System.Guid.Empty,System.Guid)
            If dfi.TryGetValueForPropertyAssignment("INTERACTIONID", tmpGuid) Then
                Me.INTERACTIONID = tmpGuid
            End If
            tmpGuid = CType(System.Guid.Empty,System.Guid)
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", tmpGuid) Then
                Me.CONSTITUENTID = tmpGuid
            End If
            tmpValue = CType(Nothing,String)
            If dfi.TryGetValueForPropertyAssignment("CUSTOMIDENTIFIER", tmpValue) Then
                Me.CUSTOMIDENTIFIER = tmpValue
            End If
            tmpGuid = CType(System.Guid.Empty,System.Guid)
            If dfi.TryGetValueForPropertyAssignment("INTERACTIONTYPECODEID", tmpGuid) Then
                Me.INTERACTIONTYPECODEID = tmpGuid
            End If
            tmpValue = CType(Nothing,String)
            If dfi.TryGetValueForPropertyAssignment("OBJECTIVE", tmpValue) Then
                Me.OBJECTIVE = tmpValue
            End If
            tmpGuid = CType(System.Guid.Empty,System.Guid)
            If dfi.TryGetValueForPropertyAssignment("FUNDRAISERID", tmpGuid) Then
                Me.FUNDRAISERID = tmpGuid
            End If
            ' Declared nullable so the date properties can receive Nothing. The same temporary
            ' serves both date keys.
            Dim tmpDate As System.Nullable(Of Date)
            tmpDate = Nothing
            If dfi.TryGetValueForPropertyAssignment("EXPECTEDDATE", tmpDate) Then
                Me.EXPECTEDDATE = tmpDate
            End If
            If dfi.TryGetValueForPropertyAssignment("ACTUALDATE", tmpDate) Then
                Me.ACTUALDATE = tmpDate
            End If
            Dim byteValue As Byte = 0
            byteValue = Nothing
            ' Status arrives as a byte and is cast to the enum without a range check. Byte 4
            ' becomes Canceled, while byte 3 still casts and yields an unnamed enum value.
            If dfi.TryGetValueForPropertyAssignment("STATUSCODE", byteValue) Then
                Me.STATUSCODE = CType(byteValue,STATUSCODEVALUES)
            End If
            tmpValue = CType(Nothing,String)
            If dfi.TryGetValueForPropertyAssignment("COMMENT", tmpValue) Then
                Me.COMMENT = tmpValue
            End If
            tmpGuid = CType(System.Guid.Empty,System.Guid)
            If dfi.TryGetValueForPropertyAssignment("EVENTID", tmpGuid) Then
                Me.EVENTID = tmpGuid
            End If
            list = Nothing
            dfv = Nothing
            ' Collections are read with TryGetValue rather than with property assignment. The
            ' field value must be neither Nothing nor DBNull, and its late-bound Items must exist;
            ' only then is the whole PARTICIPANTS array replaced. A key that is present but holds
            ' Nothing leaves the existing array untouched.
            If dfi.TryGetValue("PARTICIPANTS", dfv) Then
                If (Not (dfv) Is Nothing) Then
                    list = dfv.Value
                    If ((Not (list) Is Nothing)  _
                                AndAlso (list IsNot DBNull.Value)) Then
                        list = list.Items
                        If (Not (list) Is Nothing) Then
                            Dim genericList As List(Of PARTICIPANTS_DATAITEM) = New List(Of PARTICIPANTS_DATAITEM)
                            ' Every element must be a DataFormItem, or the loop throws
                            ' InvalidCastException. Each element is rebuilt through
                            ' PARTICIPANTS_DATAITEM.SetValues, and the list order is kept in the
                            ' resulting array.
                            For Each di As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In list
                                Dim obj As PARTICIPANTS_DATAITEM = New PARTICIPANTS_DATAITEM
                                obj.SetValues(di)
                                genericList.Add(obj)
                            Next
                            list = genericList.ToArray
                            Me.PARTICIPANTS = CType(list,PARTICIPANTS_DATAITEM())
                        End If
                    End If
                End If
            End If
            tmpGuid = CType(System.Guid.Empty,System.Guid)
            If dfi.TryGetValueForPropertyAssignment("INTERACTIONCATEGORYID", tmpGuid) Then
                Me.INTERACTIONCATEGORYID = tmpGuid
            End If
            tmpGuid = CType(System.Guid.Empty,System.Guid)
            If dfi.TryGetValueForPropertyAssignment("INTERACTIONSUBCATEGORYID", tmpGuid) Then
                Me.INTERACTIONSUBCATEGORYID = tmpGuid
            End If
            list = Nothing
            dfv = Nothing
            ' Same rules as PARTICIPANTS; each element becomes a SITES_DATAITEM through that
            ' class's own SetValues.
            If dfi.TryGetValue("SITES", dfv) Then
                If (Not (dfv) Is Nothing) Then
                    list = dfv.Value
                    If ((Not (list) Is Nothing)  _
                                AndAlso (list IsNot DBNull.Value)) Then
                        list = list.Items
                        If (Not (list) Is Nothing) Then
                            Dim genericList As List(Of SITES_DATAITEM) = New List(Of SITES_DATAITEM)
                            For Each di As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In list
                                Dim obj As SITES_DATAITEM = New SITES_DATAITEM
                                obj.SetValues(di)
                                genericList.Add(obj)
                            Next
                            list = genericList.ToArray
                            Me.SITES = CType(list,SITES_DATAITEM())
                        End If
                    End If
                End If
            End If
            list = Nothing
            dfv = Nothing
            If dfi.TryGetValue("EXPECTEDSTARTTIME", dfv) Then
                If (Not (dfv) Is Nothing) Then
                    list = dfv.Value
                    If ((Not (list) Is Nothing)  _
                                AndAlso (list IsNot DBNull.Value)) Then
                        ' Text goes through DataListStringValueToHourMinute. Any other value is
                        ' cast directly to HourMinute, which throws if the value is neither text
                        ' nor an HourMinute.
                        If TypeOf list Is String Then
                            Me.EXPECTEDSTARTTIME = DataListUtility.DataListStringValueToHourMinute(CType(list,String))
                        Else
                            Me.EXPECTEDSTARTTIME = CType(list,HourMinute)
                        End If
                    End If
                End If
            End If
            list = Nothing
            dfv = Nothing
            ' Same text-or-HourMinute handling as EXPECTEDSTARTTIME.
            If dfi.TryGetValue("EXPECTEDENDTIME", dfv) Then
                If (Not (dfv) Is Nothing) Then
                    list = dfv.Value
                    If ((Not (list) Is Nothing)  _
                                AndAlso (list IsNot DBNull.Value)) Then
                        If TypeOf list Is String Then
                            Me.EXPECTEDENDTIME = DataListUtility.DataListStringValueToHourMinute(CType(list,String))
                        Else
                            Me.EXPECTEDENDTIME = CType(list,HourMinute)
                        End If
                    End If
                End If
            End If
            tmpGuid = CType(System.Guid.Empty,System.Guid)
            If dfi.TryGetValueForPropertyAssignment("TIMEZONEENTRYID", tmpGuid) Then
                Me.TIMEZONEENTRYID = tmpGuid
            End If
            list = Nothing
            dfv = Nothing
            ' Same text-or-HourMinute handling as EXPECTEDSTARTTIME.
            If dfi.TryGetValue("ACTUALSTARTTIME", dfv) Then
                If (Not (dfv) Is Nothing) Then
                    list = dfv.Value
                    If ((Not (list) Is Nothing)  _
                                AndAlso (list IsNot DBNull.Value)) Then
                        If TypeOf list Is String Then
                            Me.ACTUALSTARTTIME = DataListUtility.DataListStringValueToHourMinute(CType(list,String))
                        Else
                            Me.ACTUALSTARTTIME = CType(list,HourMinute)
                        End If
                    End If
                End If
            End If
            list = Nothing
            dfv = Nothing
            ' Same text-or-HourMinute handling as EXPECTEDSTARTTIME.
            If dfi.TryGetValue("ACTUALENDTIME", dfv) Then
                If (Not (dfv) Is Nothing) Then
                    list = dfv.Value
                    If ((Not (list) Is Nothing)  _
                                AndAlso (list IsNot DBNull.Value)) Then
                        If TypeOf list Is String Then
                            Me.ACTUALENDTIME = DataListUtility.DataListStringValueToHourMinute(CType(list,String))
                        Else
                            Me.ACTUALENDTIME = CType(list,HourMinute)
                        End If
                    End If
                End If
            End If
        End Sub
        
        ''' <summary>
        ''' Creates a new DataFormItem and passes each property through SetValueIfNotNull under the
        ''' same key that SetValues reads. A load followed by a save therefore uses one set of key
        ''' names.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim propValue As Object = Nothing
            propValue = Me.VALIDATEONLY
            dfi.SetValueIfNotNull("VALIDATEONLY", propValue)
            propValue = Me.INTERACTIONID
            dfi.SetValueIfNotNull("INTERACTIONID", propValue)
            propValue = Me.CONSTITUENTID
            dfi.SetValueIfNotNull("CONSTITUENTID", propValue)
            propValue = Me.CUSTOMIDENTIFIER
            dfi.SetValueIfNotNull("CUSTOMIDENTIFIER", propValue)
            propValue = Me.INTERACTIONTYPECODEID
            dfi.SetValueIfNotNull("INTERACTIONTYPECODEID", propValue)
            propValue = Me.OBJECTIVE
            dfi.SetValueIfNotNull("OBJECTIVE", propValue)
            propValue = Me.FUNDRAISERID
            dfi.SetValueIfNotNull("FUNDRAISERID", propValue)
            propValue = Me.EXPECTEDDATE
            dfi.SetValueIfNotNull("EXPECTEDDATE", propValue)
            propValue = Me.ACTUALDATE
            dfi.SetValueIfNotNull("ACTUALDATE", propValue)
            ' A boxed enum is never Nothing, so STATUSCODE is handed on even when it still holds
            ' 0.
            propValue = Me.STATUSCODE
            dfi.SetValueIfNotNull("STATUSCODE", propValue)
            propValue = Me.COMMENT
            dfi.SetValueIfNotNull("COMMENT", propValue)
            propValue = Me.EVENTID
            dfi.SetValueIfNotNull("EVENTID", propValue)
            propValue = Me.PARTICIPANTS
            ' Only a non-null array is expanded, with each participant turned into its own
            ' DataFormItem in array order. A Nothing array reaches SetValueIfNotNull as Nothing,
            ' and an empty array becomes an empty DataFormItem array.
            If ((Not (propValue) Is Nothing)  _
                        AndAlso (propValue IsNot DBNull.Value)) Then
                Dim tmpList As List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                For Each obj As PARTICIPANTS_DATAITEM In propValue
                    Dim objDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = obj.BuildDataFormItemForSave
                    tmpList.Add(objDfi)
                Next
                propValue = tmpList.ToArray
            End If
            dfi.SetValueIfNotNull("PARTICIPANTS", propValue)
            propValue = Me.INTERACTIONCATEGORYID
            dfi.SetValueIfNotNull("INTERACTIONCATEGORYID", propValue)
            propValue = Me.INTERACTIONSUBCATEGORYID
            dfi.SetValueIfNotNull("INTERACTIONSUBCATEGORYID", propValue)
            ' Sites go through the same conversion as participants.
            propValue = Me.SITES
            If ((Not (propValue) Is Nothing)  _
                        AndAlso (propValue IsNot DBNull.Value)) Then
                Dim tmpList As List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                For Each obj As SITES_DATAITEM In propValue
                    Dim objDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = obj.BuildDataFormItemForSave
                    tmpList.Add(objDfi)
                Next
                propValue = tmpList.ToArray
            End If
            dfi.SetValueIfNotNull("SITES", propValue)
            ' Times are sent as storage strings, which is the text branch that SetValues accepts
            ' on load.
            propValue = Me.EXPECTEDSTARTTIME.ToStorageString
            dfi.SetValueIfNotNull("EXPECTEDSTARTTIME", propValue)
            propValue = Me.EXPECTEDENDTIME.ToStorageString
            dfi.SetValueIfNotNull("EXPECTEDENDTIME", propValue)
            propValue = Me.TIMEZONEENTRYID
            dfi.SetValueIfNotNull("TIMEZONEENTRYID", propValue)
            propValue = Me.ACTUALSTARTTIME.ToStorageString
            dfi.SetValueIfNotNull("ACTUALSTARTTIME", propValue)
            propValue = Me.ACTUALENDTIME.ToStorageString
            dfi.SetValueIfNotNull("ACTUALENDTIME", propValue)
            Return dfi
        End Function
        
        ''' <summary>
        ''' Entry point for refilling an existing object. It goes through the same SetValues, so
        ''' keys absent from the item keep their current values.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub
        
        ''' <summary>
        ''' One participant row, holding an ID and a CONSTITUENTID, read from and written to a
        ''' nested DataFormItem.
        ''' </summary>
        Public NotInheritable Class PARTICIPANTS_DATAITEM
            
            Private _ID As System.Nullable(Of System.Guid)
            
            Private _CONSTITUENTID As System.Nullable(Of System.Guid)
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
            End Sub
            
            Public Property ID As System.Nullable(Of System.Guid)
                Get
                    Return Me._ID
                End Get
                Set
                    Me._ID = value
                End Set
            End Property
            
            Public Property CONSTITUENTID As System.Nullable(Of System.Guid)
                Get
                    Return Me._CONSTITUENTID
                End Get
                Set
                    Me._CONSTITUENTID = value
                End Set
            End Property
            
            ''' <summary>
            ''' Called by the outer SetValues for each list element. It reads ID and CONSTITUENTID
            ''' and leaves either one unset when its key is missing.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim list As Object = Nothing
                Dim tmpGuid As System.Guid = System.Guid.Empty
                tmpGuid = CType(System.Guid.Empty,System.Guid)
                If dfi.TryGetValueForPropertyAssignment("ID", tmpGuid) Then
                    Me.ID = tmpGuid
                End If
                tmpGuid = CType(System.Guid.Empty,System.Guid)
                If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", tmpGuid) Then
                    Me.CONSTITUENTID = tmpGuid
                End If
            End Sub
            
            ''' <summary>
            ''' Builds the nested item for this row, passing each nullable value through
            ''' SetValueIfNotNull.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim propValue As Object = Nothing
                propValue = Me.ID
                dfi.SetValueIfNotNull("ID", propValue)
                propValue = Me.CONSTITUENTID
                dfi.SetValueIfNotNull("CONSTITUENTID", propValue)
                Return dfi
            End Function
        End Class
        
        ''' <summary>
        ''' One site row, pairing an ID with a SITEID in the same pattern as the participant class.
        ''' </summary>
        Public NotInheritable Class SITES_DATAITEM
            
            Private _ID As System.Nullable(Of System.Guid)
            
            Private _SITEID As System.Nullable(Of System.Guid)
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
            End Sub
            
            Public Property ID As System.Nullable(Of System.Guid)
                Get
                    Return Me._ID
                End Get
                Set
                    Me._ID = value
                End Set
            End Property
            
            Public Property SITEID As System.Nullable(Of System.Guid)
                Get
                    Return Me._SITEID
                End Get
                Set
                    Me._SITEID = value
                End Set
            End Property
            
            ''' <summary>
            ''' Called once per element of the SITES list. A missing key leaves the matching
            ''' property unchanged.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim list As Object = Nothing
                Dim tmpGuid As System.Guid = System.Guid.Empty
                tmpGuid = CType(System.Guid.Empty,System.Guid)
                If dfi.TryGetValueForPropertyAssignment("ID", tmpGuid) Then
                    Me.ID = tmpGuid
                End If
                tmpGuid = CType(System.Guid.Empty,System.Guid)
                If dfi.TryGetValueForPropertyAssignment("SITEID", tmpGuid) Then
                    Me.SITEID = tmpGuid
                End If
            End Sub
            
            ''' <summary>
            ''' Builds the nested item that the outer BuildDataFormItemForSave collects into the
            ''' SITES array.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim propValue As Object = Nothing
                propValue = Me.ID
                dfi.SetValueIfNotNull("ID", propValue)
                propValue = Me.SITEID
                dfi.SetValueIfNotNull("SITEID", propValue)
                Return dfi
            End Function
        End Class
        
        ''' <summary>
        ''' These numbers are what SetValues casts the incoming byte into. There is no member 3, so
        ''' the values are not a contiguous range.
        ''' </summary>
        Public Enum STATUSCODEVALUES
            
            [Pending] = 1
            
            [Completed] = 2
            
            [Canceled] = 4
            
            [Declined] = 5
        End Enum
    End Class
End Namespace
