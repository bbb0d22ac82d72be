' Holds the field values of a phone edit form for constituent data review and converts them to and
' from the DataFormItem name/value container. Loading goes through SetValues, which is reached
' from the constructors or from SetValuesFromDataFormItem. It copies each named field the item
' supplies into a typed property and builds arrays of the two nested row types for the collection
' fields. Saving goes through ToDataFormItem, which calls BuildDataFormItemForSave and emits a
' subset of those properties, with time and month-day values turned into storage strings.
' DataFormInstanceID ties an instance to the spec ID of ConstituentDataReviewPhoneEditDataForm.
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebApi.ServiceProxy
Namespace EditForms.Phone
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentDataReviewPhoneEditDataFormData
    Inherits Eltelix.DorveTec.WebAPI.EditFormData
    ''' <summary>
    ''' Numeric origin codes that SetValues casts the loaded integer into, so a stored 1 becomes
    ''' Web_Forms. A number outside 0 and 1 is kept as an unnamed enum value, because VB enum casts
    ''' do not check range.
    ''' </summary>
    Public Enum ORIGINCODEVALUES
        User = 0
        Web_Forms = 1
    End Enum
    ''' <summary>
    ''' Passes Nothing as the record ID, and every property starts unset.
    ''' </summary>
    Public Sub New()
        MyBase.New(CType(Nothing, String))
    End Sub
    ''' <summary>
    ''' Used after a load round trip. The record ID always comes from the request, so request must
    ''' not be Nothing. A missing reply or reply item just leaves every field unset.
    ''' </summary>
    Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
        MyBase.New(request.RecordID)
        If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
            Me.SetValues(reply.DataFormItem)
        End If
    End Sub
    ''' <summary>
    ''' Tolerates Nothing: a missing item yields an instance with all fields unset instead of
    ''' failing inside SetValues.
    ''' </summary>
    Public Sub New(ByVal dfi As DataFormItem)
        If dfi IsNot Nothing Then
            Me.SetValues(dfi)
        End If
    End Sub
    ''' <summary>
    ''' Hands the raw XML to the base class's string overload of SetValuesFromDataFormItem. The
    ''' DataFormItem overload further down redirects to SetValues.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
        MyBase.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub
    Public Shadows Property PHONETYPECODEID As System.Nullable(Of System.Guid)
    Public Shadows Property NUMBER As String
    Public Shadows Property [PRIMARY] As System.Nullable(Of Boolean)
    Public Shadows Property DONOTCALL As System.Nullable(Of Boolean)
    Public Shadows Property SPOUSENAME As String
    Public Shadows Property SPOUSEHASMATCHINGPHONE As System.Nullable(Of Boolean)
    Public Shadows Property UPDATEMATCHINGSPOUSEPHONE As System.Nullable(Of Boolean)
    Public Shadows Property ISHOUSEHOLD As System.Nullable(Of Boolean)
    Public Shadows Property ISHOUSEHOLDMEMBER As System.Nullable(Of Boolean)
    Public Shadows Property UPDATEMATCHINGHOUSEHOLDPHONE As System.Nullable(Of Boolean)
    ''' <summary>
    ''' This is a public field, not a property. Only SetValues fills it, and it stays Nothing when
    ''' the loaded item has no such collection.
    ''' </summary>
    Public MATCHINGHOUSEHOLDMEMBERS() As MATCHINGHOUSEHOLDMEMBERS_DATAITEM
    Public Shadows Property STARTTIME As HourMinute
    Public Shadows Property ENDTIME As HourMinute
    Public Shadows Property INFOSOURCECODEID As System.Nullable(Of System.Guid)
    Public Shadows Property INFOSOURCECOMMENTS As String
    Public Shadows Property COUNTRYID As System.Nullable(Of System.Guid)
    Public Shadows Property STARTDATE As System.Nullable(Of Date)
    Public Shadows Property ENDDATE As System.Nullable(Of Date)
    Public Shadows Property DONOTCALLREASONCODEID As System.Nullable(Of System.Guid)
    Public Shadows Property ISCONFIDENTIAL As System.Nullable(Of Boolean)
    Public COUNTRYCODES() As COUNTRYCODES_DATAITEM
    Public Shadows Property CONSTITUENTDATAREVIEWROLLBACKREASONID As System.Nullable(Of System.Guid)
    Public Shadows Property FORCEDPRIMARY As System.Nullable(Of Boolean)
    Public Shadows Property CANEDITPRIMARY As System.Nullable(Of Boolean)
    Public Shadows Property INVALIDFIELDS As String
    ''' <summary>
    ''' This property is not nullable, so an instance whose item lacked ORIGINCODE reports User, the
    ''' enum's zero value.
    ''' </summary>
    Public Shadows Property ORIGINCODE As ORIGINCODEVALUES
    Public Shadows Property SEASONALSTARTDATE As Global.Eltelix.DorveTec.MonthDay
    Public Shadows Property SEASONALENDDATE As Global.Eltelix.DorveTec.MonthDay
    ''' <summary>
    ''' Returns the SpecId of ConstituentDataReviewPhoneEditDataForm rather than a stored value, so
    ''' every instance reports the same form spec.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
        Get
            Return ConstituentDataReviewPhoneEditDataForm.SpecId
        End Get
    End Property
    ''' <summary>
    ''' On the save path, the returned item carries only what BuildDataFormItemForSave writes.
    ''' </summary>
    Public Overloads Overrides Function ToDataFormItem() As DataFormItem
        Return Me.BuildDataFormItemForSave()
    End Function
    ''' <summary>
    ''' Copies each field found in dfi into its property. A field that is absent or fails the lookup
    ''' leaves its property as it was, so calling SetValues on an already filled instance merges
    ''' rather than replaces. Scalar fields use TryGetValueForPropertyAssignment. Collection, time,
    ''' enum and month-day fields go through TryGetValue and accept either a typed value or its
    ''' string form.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
        Dim val As Object = Nothing
        Dim dffv As DataFormFieldValue = Nothing
        Dim str As String = Nothing
        Dim g As Guid = Nothing
        Dim dt As DateTime?
        Dim b As Boolean
        If dfi.TryGetValueForPropertyAssignment("PHONETYPECODEID", g) Then PHONETYPECODEID = g
        str = Nothing
        If dfi.TryGetValueForPropertyAssignment("NUMBER", str) Then NUMBER = str
        b = Nothing
        If dfi.TryGetValueForPropertyAssignment("PRIMARY", b) Then [PRIMARY] = b
        b = Nothing
        If dfi.TryGetValueForPropertyAssignment("DONOTCALL", b) Then DONOTCALL = b
        str = Nothing
        If dfi.TryGetValueForPropertyAssignment("SPOUSENAME", str) Then SPOUSENAME = str
        b = Nothing
        If dfi.TryGetValueForPropertyAssignment("SPOUSEHASMATCHINGPHONE", b) Then SPOUSEHASMATCHINGPHONE = b
        b = Nothing
        If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGSPOUSEPHONE", b) Then UPDATEMATCHINGSPOUSEPHONE = b
        b = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISHOUSEHOLD", b) Then ISHOUSEHOLD = b
        b = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISHOUSEHOLDMEMBER", b) Then ISHOUSEHOLDMEMBER = b
        b = Nothing
        If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGHOUSEHOLDPHONE", b) Then UPDATEMATCHINGHOUSEHOLDPHONE = b
        val = Nothing : dffv = Nothing
        ' For this collection field, the value's Items is read late-bound, and each child
        ' DataFormItem becomes a row through the nested type's SetValues. An item of another type
        ' makes the For Each cast throw. A value of Nothing or DBNull, or an Items of Nothing,
        ' leaves the array untouched, while an empty Items list gives an empty array.
        If (dfi.TryGetValue("MATCHINGHOUSEHOLDMEMBERS", dffv)) Then
            If (dffv IsNot Nothing) Then
                val = dffv.Value
                If val IsNot Nothing AndAlso val IsNot System.DBNull.Value Then
                    val = val.Items
                    If val IsNot Nothing Then
                        Dim col As New List(Of MATCHINGHOUSEHOLDMEMBERS_DATAITEM)
                        For Each item As DataFormItem In val
                            Dim dfm = New MATCHINGHOUSEHOLDMEMBERS_DATAITEM
                            dfm.SetValues(item)
                            col.Add(dfm)
                        Next
                        val = col.ToArray
                        Me.MATCHINGHOUSEHOLDMEMBERS = val
                    End If
                End If
            End If
        End If
        val = Nothing : dffv = Nothing
        If (dfi.TryGetValue("STARTTIME", dffv)) Then
            If (dffv IsNot Nothing) Then
                val = dffv.Value
                If val IsNot Nothing AndAlso val IsNot System.DBNull.Value Then
                    ' The value may arrive as a storage string or already as an HourMinute.
                    ' Strings are parsed by DataListUtility, and anything else is cast directly,
                    ' which throws if it is neither.
                    If TypeOf (val) Is String Then
                        STARTTIME = DataListUtility.DataListStringValueToHourMinute(CType(val, String))
                    Else
                        STARTTIME = CType(val, HourMinute)
                    End If
                End If
            End If
        End If
        val = Nothing : dffv = Nothing
        If (dfi.TryGetValue("ENDTIME", dffv)) Then
            If (dffv IsNot Nothing) Then
                val = dffv.Value
                If val IsNot Nothing AndAlso val IsNot System.DBNull.Value Then
                    If TypeOf (val) Is String Then
                        ENDTIME = DataListUtility.DataListStringValueToHourMinute(CType(val, String))
                    Else
                        ENDTIME = CType(val, HourMinute)
                    End If
                End If
            End If
        End If
        g = Nothing
        If dfi.TryGetValueForPropertyAssignment("INFOSOURCECODEID", g) Then INFOSOURCECODEID = g
        str = Nothing
        If dfi.TryGetValueForPropertyAssignment("INFOSOURCECOMMENTS", str) Then INFOSOURCECOMMENTS = str
        g = Nothing
        If dfi.TryGetValueForPropertyAssignment("COUNTRYID", g) Then COUNTRYID = g
        ' STARTDATE and ENDDATE are read straight into a nullable DateTime, matching their
        ' property type, so no string parsing happens for them here.
        If dfi.TryGetValueForPropertyAssignment("STARTDATE", dt) Then STARTDATE = dt
        If dfi.TryGetValueForPropertyAssignment("ENDDATE", dt) Then ENDDATE = dt
        g = Nothing
        If dfi.TryGetValueForPropertyAssignment("DONOTCALLREASONCODEID", g) Then DONOTCALLREASONCODEID = g
        b = Nothing
        If dfi.TryGetValueForPropertyAssignment("ISCONFIDENTIAL", b) Then ISCONFIDENTIAL = b
        val = Nothing : dffv = Nothing
        ' Follows the same row-building pattern as MATCHINGHOUSEHOLDMEMBERS, producing
        ' COUNTRYCODES_DATAITEM rows and leaving the array untouched on Nothing, DBNull or an
        ' Items of Nothing.
        If (dfi.TryGetValue("COUNTRYCODES", dffv)) Then
            If (dffv IsNot Nothing) Then
                val = dffv.Value
                If val IsNot Nothing AndAlso val IsNot System.DBNull.Value Then
                    val = val.Items
                    If val IsNot Nothing Then
                        Dim col As New List(Of COUNTRYCODES_DATAITEM)
                        For Each item As DataFormItem In val
                            Dim dfm = New COUNTRYCODES_DATAITEM
                            dfm.SetValues(item)
                            col.Add(dfm)
                        Next
                        val = col.ToArray
                        Me.COUNTRYCODES = val
                    End If
                End If
            End If
        End If
        g = Nothing
        If dfi.TryGetValueForPropertyAssignment("CONSTITUENTDATAREVIEWROLLBACKREASONID", g) Then CONSTITUENTDATAREVIEWROLLBACKREASONID = g
        b = Nothing
        If dfi.TryGetValueForPropertyAssignment("FORCEDPRIMARY", b) Then FORCEDPRIMARY = b
        b = Nothing
        If dfi.TryGetValueForPropertyAssignment("CANEDITPRIMARY", b) Then CANEDITPRIMARY = b
        str = Nothing
        If dfi.TryGetValueForPropertyAssignment("INVALIDFIELDS", str) Then INVALIDFIELDS = str
        val = Nothing : dffv = Nothing
        If (dfi.TryGetValue("ORIGINCODE", dffv)) Then
            If (dffv IsNot Nothing) Then
                val = dffv.Value
                If val IsNot Nothing AndAlso val IsNot System.DBNull.Value Then
                    ' Example: the string "1" is parsed to 1 by DataListStringValueToInt and cast
                    ' to Web_Forms, while a boxed Integer 0 is cast straight to User.
                    If TypeOf (val) Is String Then
                        ORIGINCODE = CType(DataListUtility.DataListStringValueToInt(CType(val, String)), ORIGINCODEVALUES)
                    Else
                        ORIGINCODE = CType(CType(val, Integer), ORIGINCODEVALUES)
                    End If
                End If
            End If
        End If
        val = Nothing : dffv = Nothing
        If (dfi.TryGetValue("SEASONALSTARTDATE", dffv)) Then
            If (dffv IsNot Nothing) Then
                val = dffv.Value
                If val IsNot Nothing AndAlso val IsNot System.DBNull.Value Then
                    ' Month-day values follow the same string-or-typed rule as STARTTIME, with
                    ' strings parsed by DataListStringValueToMonthDay.
                    If TypeOf (val) Is String Then
                        SEASONALSTARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(val, String))
                    Else
                        SEASONALSTARTDATE = CType(val, MonthDay)
                    End If
                End If
            End If
        End If
        val = Nothing : dffv = Nothing
        If (dfi.TryGetValue("SEASONALENDDATE", dffv)) Then
            If (dffv IsNot Nothing) Then
                val = dffv.Value
                If val IsNot Nothing AndAlso val IsNot System.DBNull.Value Then
                    If TypeOf (val) Is String Then
                        SEASONALENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(val, String))
                    Else
                        SEASONALENDDATE = CType(val, MonthDay)
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Builds the save payload field by field, passing each value through SetValueIfNotNull.
    ''' SPOUSENAME, SPOUSEHASMATCHINGPHONE, ISHOUSEHOLD, ISHOUSEHOLDMEMBER, FORCEDPRIMARY,
    ''' CANEDITPRIMARY, INVALIDFIELDS, ORIGINCODE and both row arrays are read on load but are not
    ''' written here.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataFormItem
        Dim dfi As New DataFormItem
        Dim val As Object = Nothing
        val = Me.PHONETYPECODEID
        dfi.SetValueIfNotNull("PHONETYPECODEID", val)
        val = Me.NUMBER
        dfi.SetValueIfNotNull("NUMBER", val)
        val = Me.[PRIMARY]
        dfi.SetValueIfNotNull("PRIMARY", val)
        val = Me.DONOTCALL
        dfi.SetValueIfNotNull("DONOTCALL", val)
        val = Me.UPDATEMATCHINGSPOUSEPHONE
        dfi.SetValueIfNotNull("UPDATEMATCHINGSPOUSEPHONE", val)
        val = Me.UPDATEMATCHINGHOUSEHOLDPHONE
        dfi.SetValueIfNotNull("UPDATEMATCHINGHOUSEHOLDPHONE", val)
        ' Times and month-days are written as storage strings rather than typed values. SetValues
        ' accepts either form on load.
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
        val = Me.SEASONALSTARTDATE.ToStorageString
        dfi.SetValueIfNotNull("SEASONALSTARTDATE", val)
        val = Me.SEASONALENDDATE.ToStorageString
        dfi.SetValueIfNotNull("SEASONALENDDATE", val)
        Return dfi
    End Function
    ''' <summary>
    ''' Base-class entry point for loading from an item; it redirects to SetValues so every load
    ''' path shares one field mapping.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        Me.SetValues(dataFormItem)
    End Sub
    ''' <summary>
    ''' One row of the matching household members collection. The parent's SetValues builds one of
    ''' these per child item.
    ''' </summary>
    Public NotInheritable Class MATCHINGHOUSEHOLDMEMBERS_DATAITEM
        Public Shadows Property CONSTITUENTID As System.Nullable(Of System.Guid)
        Public Shadows Property NAME As String
        Public Shadows Property RELATIONSHIPTOPRIMARY As String
        ''' <summary>
        ''' Follows the same absent-field rule as the parent: each of the three properties is
        ''' assigned only when its lookup succeeds.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            Dim val As Object = Nothing
            Dim dffv As DataFormFieldValue = Nothing
            Dim str As String = Nothing
            Dim g As Guid = Nothing
            Dim dt As DateTime?
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", g) Then CONSTITUENTID = g
            str = Nothing
            If dfi.TryGetValueForPropertyAssignment("NAME", str) Then NAME = str
            str = Nothing
            If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTOPRIMARY", str) Then RELATIONSHIPTOPRIMARY = str
        End Sub
        ''' <summary>
        ''' Writes the row's three fields into a new item under the same names they are read from.
        ''' </summary>
        Friend Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As New DataFormItem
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
    ''' One row of COUNTRYCODES, pairing a country ID with a code string. It is filled the same way
    ''' as the household member rows.
    ''' </summary>
    Public NotInheritable Class COUNTRYCODES_DATAITEM
        Public Shadows Property COUNTRYID As System.Nullable(Of System.Guid)
        Public Shadows Property COUNTRYCODE As String
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            Dim val As Object = Nothing
            Dim dffv As DataFormFieldValue = Nothing
            Dim str As String = Nothing
            Dim g As Guid = Nothing
            Dim dt As DateTime?
            If dfi.TryGetValueForPropertyAssignment("COUNTRYID", g) Then COUNTRYID = g
            str = Nothing
            If dfi.TryGetValueForPropertyAssignment("COUNTRYCODE", str) Then COUNTRYCODE = str
        End Sub
        Friend Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As New DataFormItem
            Dim val As Object = Nothing
            val = Me.COUNTRYID
            dfi.SetValueIfNotNull("COUNTRYID", val)
            val = Me.COUNTRYCODE
            dfi.SetValueIfNotNull("COUNTRYCODE", val)
            Return dfi
        End Function
    End Class
End Class
End Namespace
