' Carries the values of one phone record's edit form between the web API's DataFormItem shape and
' typed properties. Loading goes through SetValues, which copies each field present in the item
' into its property. Along the way it parses string-encoded times, month-day dates and the origin
' code, and turns the two nested collections into arrays of the nested item classes. Saving goes
' the other way through ToDataFormItem and BuildDataFormItemForSave, which write only a subset of
' the properties. The constructors decide which record ID the base class gets and whether
' SetValues runs at once.
#Region "Namespaces"
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
#End Region

Namespace EditForms.Phone
    ''' <summary>
    ''' Tied to the PhoneEditForm3 spec through DataFormInstanceID; most scalars are Nullable or
    ''' reference types, so a field that was never loaded or set stays distinguishable from a real
    ''' False or Guid.Empty.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class PhoneEditForm3Data : Inherits EditFormData

#Region "Fields"

        Private _PHONETYPECODEID As Global.System.Nullable(Of Global.System.Guid)
        Private _NUMBER As Global.System.String
        Private _PRIMARY As Global.System.Nullable(Of Global.System.Boolean)
        Private _DONOTCALL As Global.System.Nullable(Of Global.System.Boolean)
        Private _SPOUSENAME As Global.System.String
        Private _SPOUSEHASMATCHINGPHONE As Global.System.Nullable(Of Global.System.Boolean)
        Private _UPDATEMATCHINGSPOUSEPHONE As Global.System.Nullable(Of Global.System.Boolean)
        Private _ISHOUSEHOLD As Global.System.Nullable(Of Global.System.Boolean)
        Private _ISHOUSEHOLDMEMBER As Global.System.Nullable(Of Global.System.Boolean)
        Private _UPDATEMATCHINGHOUSEHOLDPHONE As Global.System.Nullable(Of Global.System.Boolean)
        ''' <summary>
        ''' Public field, not a property; SetValues replaces it with a new array only when the item
        ''' carries the collection, so on a fresh instance it stays Nothing until then, and
        ''' BuildDataFormItemForSave never writes it back.
        ''' </summary>
        Public MATCHINGHOUSEHOLDMEMBERS As MATCHINGHOUSEHOLDMEMBERS_DATAITEM()
        ''' <summary>
        ''' Loaded from either text or an HourMinute value, and saved as the text returned by
        ''' ToStorageString.
        ''' </summary>
        Private _STARTTIME As HourMinute
        Private _ENDTIME As HourMinute
        Private _INFOSOURCECODEID As Global.System.Nullable(Of Global.System.Guid)
        Private _INFOSOURCECOMMENTS As Global.System.String
        Private _COUNTRYID As Global.System.Nullable(Of Global.System.Guid)
        ''' <summary>
        ''' Loaded from either text or a MonthDay value, and saved as the text returned by
        ''' ToStorageString.
        ''' </summary>
        Private _SEASONALSTARTDATE As MonthDay
        Private _SEASONALENDDATE As MonthDay
        Private _STARTDATE As Global.System.Nullable(Of Global.System.DateTime)
        Private _ENDDATE As Global.System.Nullable(Of Global.System.DateTime)
        Private _DONOTCALLREASONCODEID As Global.System.Nullable(Of Global.System.Guid)
        Private _ISCONFIDENTIAL As Global.System.Nullable(Of Global.System.Boolean)
        ''' <summary>
        ''' Same lifecycle as MATCHINGHOUSEHOLDMEMBERS: replaced only when the item carries the
        ''' collection, and never included in the save item.
        ''' </summary>
        Public COUNTRYCODES As COUNTRYCODES_DATAITEM()
        Private _CONSTITUENTDATAREVIEWROLLBACKREASONID As Global.System.Nullable(Of Global.System.Guid)
        ''' <summary>
        ''' FORCEDPRIMARY, CANEDITPRIMARY, INVALIDFIELDS and ORIGINCODE are read on load but none of
        ''' them is written by BuildDataFormItemForSave, so changing them has no effect on what is
        ''' saved.
        ''' </summary>
        Private _FORCEDPRIMARY As Global.System.Nullable(Of Global.System.Boolean)
        Private _CANEDITPRIMARY As Global.System.Nullable(Of Global.System.Boolean)
        Private _INVALIDFIELDS As Global.System.String
        Private _ORIGINCODE As ORIGINCODEVALUES
#End Region

        ''' <summary>
        ''' Used for a new record: CType(Nothing, String) picks the base constructor that takes a
        ''' String, so the record ID is Nothing, and every field starts unset, meaning a save sends
        ''' only what the caller assigns.
        ''' </summary>
        Public Sub New()
            MyBase.New(CType(Nothing, String))
        End Sub

        ''' <summary>
        ''' The record ID always comes from the request, so request must not be Nothing; a missing
        ''' reply or reply item is tolerated and simply leaves all fields unset.
        ''' </summary>
        Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
            MyBase.New(request.RecordID)
            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then SetValues(reply.DataFormItem)
        End Sub

        ''' <summary>
        ''' A Nothing item gives an instance with every field unset instead of an exception.
        ''' </summary>
        Public Sub New(ByVal dfi As DataFormItem)
            If dfi IsNot Nothing Then SetValues(dfi)
        End Sub

        Public Sub New(ByVal dataFormItemXml As Global.System.String)
            SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

#Region "Properties"

        Public Property PHONETYPECODEID() As Global.System.Nullable(Of Global.System.Guid)
            Get
                Return _PHONETYPECODEID
            End Get
            Set(ByVal value As Global.System.Nullable(Of Global.System.Guid))
                _PHONETYPECODEID = value
            End Set
        End Property

        Public Property NUMBER() As Global.System.String
            Get
                Return _NUMBER
            End Get
            Set(ByVal value As Global.System.String)
                _NUMBER = value
            End Set
        End Property

        Public Property [PRIMARY]() As Global.System.Nullable(Of Global.System.Boolean)
            Get
                Return _PRIMARY
            End Get
            Set(ByVal value As Global.System.Nullable(Of Global.System.Boolean))
                _PRIMARY = value
            End Set
        End Property

        Public Property DONOTCALL() As Global.System.Nullable(Of Global.System.Boolean)
            Get
                Return _DONOTCALL
            End Get
            Set(ByVal value As Global.System.Nullable(Of Global.System.Boolean))
                _DONOTCALL = value
            End Set
        End Property

        Public Property SPOUSENAME() As Global.System.String
            Get
                Return _SPOUSENAME
            End Get
            Set(ByVal value As Global.System.String)
                _SPOUSENAME = value
            End Set
        End Property

        Public Property SPOUSEHASMATCHINGPHONE() As Global.System.Nullable(Of Global.System.Boolean)
            Get
                Return _SPOUSEHASMATCHINGPHONE
            End Get
            Set(ByVal value As Global.System.Nullable(Of Global.System.Boolean))
                _SPOUSEHASMATCHINGPHONE = value
            End Set
        End Property

        Public Property UPDATEMATCHINGSPOUSEPHONE() As Global.System.Nullable(Of Global.System.Boolean)
            Get
                Return _UPDATEMATCHINGSPOUSEPHONE
            End Get
            Set(ByVal value As Global.System.Nullable(Of Global.System.Boolean))
                _UPDATEMATCHINGSPOUSEPHONE = value
            End Set
        End Property

        Public Property ISHOUSEHOLD() As Global.System.Nullable(Of Global.System.Boolean)
            Get
                Return _ISHOUSEHOLD
            End Get
            Set(ByVal value As Global.System.Nullable(Of Global.System.Boolean))
                _ISHOUSEHOLD = value
            End Set
        End Property

        Public Property ISHOUSEHOLDMEMBER() As Global.System.Nullable(Of Global.System.Boolean)
            Get
                Return _ISHOUSEHOLDMEMBER
            End Get
            Set(ByVal value As Global.System.Nullable(Of Global.System.Boolean))
                _ISHOUSEHOLDMEMBER = value
            End Set
        End Property

        Public Property UPDATEMATCHINGHOUSEHOLDPHONE() As Global.System.Nullable(Of Global.System.Boolean)
            Get
                Return _UPDATEMATCHINGHOUSEHOLDPHONE
            End Get
            Set(ByVal value As Global.System.Nullable(Of Global.System.Boolean))
                _UPDATEMATCHINGHOUSEHOLDPHONE = value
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

        Public Property INFOSOURCECODEID() As Global.System.Nullable(Of Global.System.Guid)
            Get
                Return _INFOSOURCECODEID
            End Get
            Set(ByVal value As Global.System.Nullable(Of Global.System.Guid))
                _INFOSOURCECODEID = value
            End Set
        End Property

        Public Property INFOSOURCECOMMENTS() As Global.System.String
            Get
                Return _INFOSOURCECOMMENTS
            End Get
            Set(ByVal value As Global.System.String)
                _INFOSOURCECOMMENTS = value
            End Set
        End Property

        Public Property COUNTRYID() As Global.System.Nullable(Of Global.System.Guid)
            Get
                Return _COUNTRYID
            End Get
            Set(ByVal value As Global.System.Nullable(Of Global.System.Guid))
                _COUNTRYID = value
            End Set
        End Property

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

        Public Property STARTDATE() As Global.System.Nullable(Of Global.System.DateTime)
            Get
                Return _STARTDATE
            End Get
            Set(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
                _STARTDATE = value
            End Set
        End Property

        Public Property ENDDATE() As Global.System.Nullable(Of Global.System.DateTime)
            Get
                Return _ENDDATE
            End Get
            Set(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
                _ENDDATE = value
            End Set
        End Property

        Public Property DONOTCALLREASONCODEID() As Global.System.Nullable(Of Global.System.Guid)
            Get
                Return _DONOTCALLREASONCODEID
            End Get
            Set(ByVal value As Global.System.Nullable(Of Global.System.Guid))
                _DONOTCALLREASONCODEID = value
            End Set
        End Property

        Public Property ISCONFIDENTIAL() As Global.System.Nullable(Of Global.System.Boolean)
            Get
                Return _ISCONFIDENTIAL
            End Get
            Set(ByVal value As Global.System.Nullable(Of Global.System.Boolean))
                _ISCONFIDENTIAL = value
            End Set
        End Property

        Public Property CONSTITUENTDATAREVIEWROLLBACKREASONID() As Global.System.Nullable(Of Global.System.Guid)
            Get
                Return _CONSTITUENTDATAREVIEWROLLBACKREASONID
            End Get
            Set(ByVal value As Global.System.Nullable(Of Global.System.Guid))
                _CONSTITUENTDATAREVIEWROLLBACKREASONID = value
            End Set
        End Property

        Public Property FORCEDPRIMARY() As Global.System.Nullable(Of Global.System.Boolean)
            Get
                Return _FORCEDPRIMARY
            End Get
            Set(ByVal value As Global.System.Nullable(Of Global.System.Boolean))
                _FORCEDPRIMARY = value
            End Set
        End Property

        Public Property CANEDITPRIMARY() As Global.System.Nullable(Of Global.System.Boolean)
            Get
                Return _CANEDITPRIMARY
            End Get
            Set(ByVal value As Global.System.Nullable(Of Global.System.Boolean))
                _CANEDITPRIMARY = value
            End Set
        End Property

        Public Property INVALIDFIELDS() As Global.System.String
            Get
                Return _INVALIDFIELDS
            End Get
            Set(ByVal value As Global.System.String)
                _INVALIDFIELDS = value
            End Set
        End Property

        Public Property ORIGINCODE() As ORIGINCODEVALUES
            Get
                Return _ORIGINCODE
            End Get
            Set(ByVal value As ORIGINCODEVALUES)
                _ORIGINCODE = value
            End Set
        End Property

#End Region

        ''' <summary>
        ''' Returns the spec ID exposed by PhoneEditForm3, which ties this data shape to that form
        ''' definition.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As Global.System.Guid
            Get
                Return PhoneEditForm3.SpecId
            End Get
        End Property


        ''' <summary>
        ''' The item returned here carries only the fields BuildDataFormItemForSave writes, not the
        ''' full set SetValues reads.
        ''' </summary>
        Public Overrides Function ToDataFormItem() As DataFormItem
            Return BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' Assigns a property only when its field is found, so a field missing from the item leaves
        ''' the property as it was. Calling this on an instance that already holds values therefore
        ''' merges rather than resets. dfi is used without a Nothing check, so callers must pass a
        ''' real item.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            Dim o As Object = Nothing
            Dim dffv As DataFormFieldValue = Nothing
            Dim strVal As String = Nothing
            Dim guidVal As Guid = Guid.Empty
            Dim tempDate As Date?

            ' Each lookup starts from a fresh default (Nothing, False or Guid.Empty). A returned
            ' Guid or Boolean is wrapped into the Nullable property, so a field that is present
            ' always ends with HasValue True.
            If dfi.TryGetValueForPropertyAssignment("PHONETYPECODEID", guidVal) Then PHONETYPECODEID = guidVal
            strVal = Nothing
            If dfi.TryGetValueForPropertyAssignment("NUMBER", strVal) Then NUMBER = strVal
            ' One Boolean scratch serves every flag and is set back to False before each lookup.
            Dim boolValFALSE As Boolean = False
            If dfi.TryGetValueForPropertyAssignment("PRIMARY", boolValFALSE) Then PRIMARY = boolValFALSE
            boolValFALSE = False
            If dfi.TryGetValueForPropertyAssignment("DONOTCALL", boolValFALSE) Then DONOTCALL = boolValFALSE
            strVal = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSENAME", strVal) Then SPOUSENAME = strVal
            boolValFALSE = False
            If dfi.TryGetValueForPropertyAssignment("SPOUSEHASMATCHINGPHONE", boolValFALSE) Then SPOUSEHASMATCHINGPHONE = boolValFALSE
            boolValFALSE = False
            If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGSPOUSEPHONE", boolValFALSE) Then UPDATEMATCHINGSPOUSEPHONE = boolValFALSE
            boolValFALSE = False
            If dfi.TryGetValueForPropertyAssignment("ISHOUSEHOLD", boolValFALSE) Then ISHOUSEHOLD = boolValFALSE
            boolValFALSE = False
            If dfi.TryGetValueForPropertyAssignment("ISHOUSEHOLDMEMBER", boolValFALSE) Then ISHOUSEHOLDMEMBER = boolValFALSE
            boolValFALSE = False
            If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGHOUSEHOLDPHONE", boolValFALSE) Then UPDATEMATCHINGHOUSEHOLDPHONE = boolValFALSE
            ' Collections are read from the raw field value: a missing field, a Nothing entry or a
            ' DBNull value leaves MATCHINGHOUSEHOLDMEMBERS exactly as it was.
            o = Nothing
            dffv = Nothing
            If dfi.TryGetValue("MATCHINGHOUSEHOLDMEMBERS", dffv) Then
                If dffv IsNot Nothing Then
                    o = dffv.Value
                    If o IsNot Nothing AndAlso Not Object.ReferenceEquals(o, DBNull.Value) Then
                        ' Items is looked up on an Object, which is late binding, so this file
                        ' relies on Option Strict Off and the member is found only at run time.
                        o = o.Items
                        If o IsNot Nothing Then
                            ' The list type is built by reflection as List(Of
                            ' MATCHINGHOUSEHOLDMEMBERS_DATAITEM) and then cast back to that exact
                            ' type, so newList behaves like an ordinary typed list.
                            Dim genericListType As Object = GetType(List(Of ))
                            Dim specificListType As Object = genericListType.MakeGenericType(GetType(MATCHINGHOUSEHOLDMEMBERS_DATAITEM))
                            Dim newList As List(Of MATCHINGHOUSEHOLDMEMBERS_DATAITEM) = CType(Activator.CreateInstance(specificListType), List(Of MATCHINGHOUSEHOLDMEMBERS_DATAITEM))
                            ' Every row must be a DataFormItem or the For Each conversion fails,
                            ' and each row becomes one item filled by its own SetValues. For
                            ' example, an Items with three rows gives a three-element array, and
                            ' an empty Items gives an empty array, not Nothing.
                            For Each dataItemLoopDFItem As DataFormItem In CType(o, System.Collections.IEnumerable)
                                Dim dataItemDataItem As MATCHINGHOUSEHOLDMEMBERS_DATAITEM = New MATCHINGHOUSEHOLDMEMBERS_DATAITEM
                                dataItemDataItem.SetValues(dataItemLoopDFItem)
                                newList.Add(dataItemDataItem)
                            Next
                            ' The new array replaces any earlier contents wholesale; rows are
                            ' never appended to a previous load.
                            o = newList.ToArray
                            MATCHINGHOUSEHOLDMEMBERS = CType(o, MATCHINGHOUSEHOLDMEMBERS_DATAITEM())
                        End If
                    End If
                End If
            End If
            o = Nothing
            dffv = Nothing
            Dim tempTime As HourMinute
            ' Text is converted by DataListUtility.DataListStringValueToHourMinute, and any other
            ' value is cast straight to HourMinute; Nothing or DBNull leaves STARTTIME unchanged.
            If dfi.TryGetValue("STARTTIME", dffv) Then
                If dffv IsNot Nothing Then
                    o = dffv.Value
                    If o IsNot Nothing AndAlso Not Object.ReferenceEquals(o, DBNull.Value) Then
                        If TypeOf o Is String Then
                            STARTTIME = DataListUtility.DataListStringValueToHourMinute(CType(o, String))
                        Else
                            STARTTIME = CType(o, HourMinute)
                        End If
                    End If
                End If
            End If
            o = Nothing
            dffv = Nothing
            ' Same text-or-value rule as STARTTIME.
            If dfi.TryGetValue("ENDTIME", dffv) Then
                If dffv IsNot Nothing Then
                    o = dffv.Value
                    If o IsNot Nothing AndAlso Not Object.ReferenceEquals(o, DBNull.Value) Then
                        If TypeOf o Is String Then
                            ENDTIME = DataListUtility.DataListStringValueToHourMinute(CType(o, String))
                        Else
                            ENDTIME = CType(o, HourMinute)
                        End If
                    End If
                End If
            End If
            guidVal = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("INFOSOURCECODEID", guidVal) Then INFOSOURCECODEID = guidVal
            strVal = Nothing
            If dfi.TryGetValueForPropertyAssignment("INFOSOURCECOMMENTS", strVal) Then INFOSOURCECOMMENTS = strVal
            guidVal = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("COUNTRYID", guidVal) Then COUNTRYID = guidVal
            o = Nothing
            dffv = Nothing
            Dim tempMonthDay As MonthDay
            ' Text is converted by DataListUtility.DataListStringValueToMonthDay, and any other
            ' value is cast straight to MonthDay; Nothing or DBNull leaves the property unchanged.
            If dfi.TryGetValue("SEASONALSTARTDATE", dffv) Then
                If dffv IsNot Nothing Then
                    o = dffv.Value
                    If o IsNot Nothing AndAlso Not Object.ReferenceEquals(o, DBNull.Value) Then
                        If TypeOf o Is String Then
                            SEASONALSTARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(o, String))
                        Else
                            SEASONALSTARTDATE = CType(o, MonthDay)
                        End If
                    End If
                End If
            End If
            o = Nothing
            dffv = Nothing
            ' Same text-or-value rule as SEASONALSTARTDATE.
            If dfi.TryGetValue("SEASONALENDDATE", dffv) Then
                If dffv IsNot Nothing Then
                    o = dffv.Value
                    If o IsNot Nothing AndAlso Not Object.ReferenceEquals(o, DBNull.Value) Then
                        If TypeOf o Is String Then
                            SEASONALENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(o, String))
                        Else
                            SEASONALENDDATE = CType(o, MonthDay)
                        End If
                    End If
                End If
            End If
            ' Dates are read into a Date? scratch, which already matches the property type, so no
            ' wrapping step is needed.
            If dfi.TryGetValueForPropertyAssignment("STARTDATE", tempDate) Then STARTDATE = tempDate
            If dfi.TryGetValueForPropertyAssignment("ENDDATE", tempDate) Then ENDDATE = tempDate
            guidVal = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("DONOTCALLREASONCODEID", guidVal) Then DONOTCALLREASONCODEID = guidVal
            boolValFALSE = False
            If dfi.TryGetValueForPropertyAssignment("ISCONFIDENTIAL", boolValFALSE) Then ISCONFIDENTIAL = boolValFALSE
            o = Nothing
            dffv = Nothing
            ' Built the same way as MATCHINGHOUSEHOLDMEMBERS: each row is turned into a
            ' COUNTRYCODES_DATAITEM, and the resulting array replaces the field only when the
            ' collection is present.
            If dfi.TryGetValue("COUNTRYCODES", dffv) Then
                If dffv IsNot Nothing Then
                    o = dffv.Value
                    If o IsNot Nothing AndAlso Not Object.ReferenceEquals(o, DBNull.Value) Then
                        o = o.Items
                        If o IsNot Nothing Then
                            Dim genericListType As Object = GetType(List(Of ))
                            Dim specificListType As Object = genericListType.MakeGenericType(GetType(COUNTRYCODES_DATAITEM))
                            Dim newList As List(Of COUNTRYCODES_DATAITEM) = CType(Activator.CreateInstance(specificListType), List(Of COUNTRYCODES_DATAITEM))
                            For Each dataItemLoopDFItem As DataFormItem In CType(o, System.Collections.IEnumerable)
                                Dim dataItemDataItem As COUNTRYCODES_DATAITEM = New COUNTRYCODES_DATAITEM
                                dataItemDataItem.SetValues(dataItemLoopDFItem)
                                newList.Add(dataItemDataItem)
                            Next
                            o = newList.ToArray
                            COUNTRYCODES = CType(o, COUNTRYCODES_DATAITEM())
                        End If
                    End If
                End If
            End If
            guidVal = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTDATAREVIEWROLLBACKREASONID", guidVal) Then CONSTITUENTDATAREVIEWROLLBACKREASONID = guidVal
            boolValFALSE = False
            If dfi.TryGetValueForPropertyAssignment("FORCEDPRIMARY", boolValFALSE) Then FORCEDPRIMARY = boolValFALSE
            boolValFALSE = False
            If dfi.TryGetValueForPropertyAssignment("CANEDITPRIMARY", boolValFALSE) Then CANEDITPRIMARY = boolValFALSE
            strVal = Nothing
            If dfi.TryGetValueForPropertyAssignment("INVALIDFIELDS", strVal) Then INVALIDFIELDS = strVal
            o = Nothing
            dffv = Nothing
            ' Text is first turned into an integer by DataListUtility.DataListStringValueToInt and
            ' then cast to the enum. For example, if the text converts to 1, ORIGINCODE becomes
            ' Web_Forms, and 0 becomes User. A Visual Basic enum cast does not check the range, so
            ' any other integer is kept as that number.
            If dfi.TryGetValue("ORIGINCODE", dffv) Then
                If dffv IsNot Nothing Then
                    o = dffv.Value
                    If o IsNot Nothing AndAlso Not Object.ReferenceEquals(o, DBNull.Value) Then
                        If TypeOf o Is String Then
                            ORIGINCODE = CType(DataListUtility.DataListStringValueToInt(CType(o, String)), ORIGINCODEVALUES)
                        Else
                            ORIGINCODE = CType(o, ORIGINCODEVALUES)
                        End If
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' Fields are written in a fixed order from PHONETYPECODEID to
        ''' CONSTITUENTDATAREVIEWROLLBACKREASONID. Several fields are never written: SPOUSENAME,
        ''' SPOUSEHASMATCHINGPHONE, ISHOUSEHOLD, ISHOUSEHOLDMEMBER, both collections, FORCEDPRIMARY,
        ''' CANEDITPRIMARY, INVALIDFIELDS and ORIGINCODE.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As DataFormItem = New DataFormItem
            Dim val As Object = Nothing

            ' Storing a Nullable in an Object boxes it, and a Nullable with no value boxes to
            ' Nothing. So an unset property reaches SetValueIfNotNull as Nothing, not as False or
            ' Guid.Empty.
            val = Me.PHONETYPECODEID
            dfi.SetValueIfNotNull("PHONETYPECODEID", val)
            val = Me.NUMBER
            dfi.SetValueIfNotNull("NUMBER", val)
            val = Me.PRIMARY
            dfi.SetValueIfNotNull("PRIMARY", val)
            val = Me.DONOTCALL
            dfi.SetValueIfNotNull("DONOTCALL", val)
            val = Me.UPDATEMATCHINGSPOUSEPHONE
            dfi.SetValueIfNotNull("UPDATEMATCHINGSPOUSEPHONE", val)
            val = Me.UPDATEMATCHINGHOUSEHOLDPHONE
            dfi.SetValueIfNotNull("UPDATEMATCHINGHOUSEHOLDPHONE", val)
            ' Times and month-days are sent as the text from ToStorageString rather than as the
            ' structured value.
            val = Me.STARTTIME.ToStorageString
            dfi.SetValueIfNotNull("STARTTIME", val)
            val = Me.ENDTIME.ToStorageString
            dfi.SetValueIfNotNull("ENDTIME", val)
            val = Me.INFOSOURCECODEID
            dfi.SetValueIfNotNull("INFOSOURCECODEID", val)
            val = Me.INFOSOURCECOMMENTS
            dfi.SetValueIfNotNull("INFOSOURCECOMMENTS", val)
            val = Me.COUNTRYID
            dfi.SetValueIfNotNull("COUNTRYID", val)
            val = Me.SEASONALSTARTDATE.ToStorageString
            dfi.SetValueIfNotNull("SEASONALSTARTDATE", val)
            val = Me.SEASONALENDDATE.ToStorageString
            dfi.SetValueIfNotNull("SEASONALENDDATE", val)
            val = Me.STARTDATE
            dfi.SetValueIfNotNull("STARTDATE", val)
            val = Me.ENDDATE
            dfi.SetValueIfNotNull("ENDDATE", val)
            val = Me.DONOTCALLREASONCODEID
            dfi.SetValueIfNotNull("DONOTCALLREASONCODEID", val)
            val = Me.ISCONFIDENTIAL
            dfi.SetValueIfNotNull("ISCONFIDENTIAL", val)
            val = Me.CONSTITUENTDATAREVIEWROLLBACKREASONID
            dfi.SetValueIfNotNull("CONSTITUENTDATAREVIEWROLLBACKREASONID", val)
            Return dfi
        End Function

        ''' <summary>
        ''' Public route into SetValues, with the same merge behavior: fields absent from
        ''' dataFormItem keep their current values.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            SetValues(dataFormItem)
        End Sub

#Region "Data Item Classes"

        ''' <summary>
        ''' One row of the household-members collection, filled by the outer SetValues from a single
        ''' DataFormItem in the collection's Items.
        ''' </summary>
        Public NotInheritable Class MATCHINGHOUSEHOLDMEMBERS_DATAITEM

            Private _CONSTITUENTID As Global.System.Nullable(Of Global.System.Guid)
            Private _NAME As Global.System.String
            Private _RELATIONSHIPTOPRIMARY As Global.System.String

            Public Property CONSTITUENTID() As Global.System.Nullable(Of Global.System.Guid)
                Get
                    Return _CONSTITUENTID
                End Get
                Set(ByVal value As Global.System.Nullable(Of Global.System.Guid))
                    _CONSTITUENTID = value
                End Set
            End Property

            Public Property NAME() As Global.System.String
                Get
                    Return _NAME
                End Get
                Set(ByVal value As Global.System.String)
                    _NAME = value
                End Set
            End Property

            Public Property RELATIONSHIPTOPRIMARY() As Global.System.String
                Get
                    Return _RELATIONSHIPTOPRIMARY
                End Get
                Set(ByVal value As Global.System.String)
                    _RELATIONSHIPTOPRIMARY = value
                End Set
            End Property

            ''' <summary>
            ''' Same rule as the outer SetValues: only the fields the row carries are assigned, and
            ''' the rest keep their values.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As DataFormItem)
                Dim o As Object = Nothing
                Dim dffv As DataFormFieldValue = Nothing
                Dim stringVal As String = Nothing
                Dim guidVal As Guid = Guid.Empty
                Dim tempDate As Date?

                guidVal = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", guidVal) Then CONSTITUENTID = guidVal
                stringVal = Nothing
                If dfi.TryGetValueForPropertyAssignment("NAME", stringVal) Then NAME = stringVal
                stringVal = Nothing
                If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTOPRIMARY", stringVal) Then RELATIONSHIPTOPRIMARY = stringVal
            End Sub

            ''' <summary>
            ''' Uses the same boxing rule as the outer save, so an unset CONSTITUENTID reaches
            ''' SetValueIfNotNull as Nothing.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As DataFormItem
                Dim dfi As DataFormItem = New DataFormItem
                Dim val As Object = Nothing

                val = Me.CONSTITUENTID
                dfi.SetValueIfNotNull("CONSTITUENTID", val)
                val = Me.NAME
                dfi.SetValueIfNotNull("NAME", val)
                val = Me.RELATIONSHIPTOPRIMARY
                dfi.SetValueIfNotNull("RELATIONSHIPTOPRIMARY", val)
                Return dfi
            End Function

        End Class

        ''' <summary>
        ''' One row of the country-codes collection, pairing a country ID with its code text; filled
        ''' by the outer SetValues from one DataFormItem.
        ''' </summary>
        Public NotInheritable Class COUNTRYCODES_DATAITEM

            Private _COUNTRYID As Global.System.Nullable(Of Global.System.Guid)
            Private _COUNTRYCODE As Global.System.String

            Public Property COUNTRYID() As Global.System.Nullable(Of Global.System.Guid)
                Get
                    Return _COUNTRYID
                End Get
                Set(ByVal value As Global.System.Nullable(Of Global.System.Guid))
                    _COUNTRYID = value
                End Set
            End Property

            Public Property COUNTRYCODE() As Global.System.String
                Get
                    Return _COUNTRYCODE
                End Get
                Set(ByVal value As Global.System.String)
                    _COUNTRYCODE = value
                End Set
            End Property

            Friend Sub SetValues(ByVal dfi As DataFormItem)
                Dim o As Object = Nothing
                Dim dffv As DataFormFieldValue = Nothing
                Dim stringVal As String = Nothing
                Dim guidVal As Guid = Guid.Empty
                Dim tempDate As Date?

                guidVal = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("COUNTRYID", guidVal) Then COUNTRYID = guidVal
                stringVal = Nothing
                If dfi.TryGetValueForPropertyAssignment("COUNTRYCODE", stringVal) Then COUNTRYCODE = stringVal
            End Sub

            ''' <summary>
            ''' Builds a row item from both properties, with an unset COUNTRYID passed as Nothing.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As DataFormItem
                Dim dfi As DataFormItem = New DataFormItem
                Dim val As Object = Nothing

                val = Me.COUNTRYID
                dfi.SetValueIfNotNull("COUNTRYID", val)
                val = Me.COUNTRYCODE
                dfi.SetValueIfNotNull("COUNTRYCODE", val)
                Return dfi
            End Function

        End Class

        ''' <summary>
        ''' Loaded values are mapped onto these members by number, so 0 reads as User and 1 as
        ''' Web_Forms.
        ''' </summary>
        Public Enum ORIGINCODEVALUES
            User = 0
            Web_Forms = 1
        End Enum

#End Region

    End Class

End Namespace
