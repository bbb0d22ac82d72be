' Holds the values of the education history add form and converts them to and from a DataFormItem.
' The constructors and SetValuesFromDataFormItem feed SetValues, which copies each key it finds
' into the matching member and leaves a member unchanged when its key is not found. ToDataFormItem
' runs BuildDataFormItemForSave, which writes every member back under the same key name. Majors
' and minors are nested lists: each child DataFormItem becomes an EDUCATIONALMAJOR_DATAITEM or
' EDUCATIONALMINOR_DATAITEM, and is turned back through that class's own SetValues and
' BuildDataFormItemForSave.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.EducationalHistory
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class EducationalHistoryAddFormData
    Inherits AddFormData

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' When the reply or its DataFormItem is Nothing, every member keeps its declared default. The
    ''' request argument is not read here.
    ''' </summary>
    Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
        MyBase.New()
        If ((Not (reply) Is Nothing) AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
            SetValues(reply.DataFormItem)
        End If
    End Sub

    ''' <summary>
    ''' Starts from the declared defaults and then overlays whatever keys dfi holds.
    ''' </summary>
    Public Sub New(ByVal dfi As DataFormItem)
        MyBase.New()
        SetValues(dfi)
    End Sub

    ''' <summary>
    ''' Hands the XML text to an inherited SetValuesFromDataFormItem overload that takes a String.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
        MyBase.New()
        Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

#Region "Properties"
    Public Property EDUCATIONALINSTITUTIONID() As System.Nullable(Of System.Guid)

    ''' <summary>
    ''' Starts as False rather than Nothing, so a new instance carries a value for this key on save
    ''' unless it is set to Nothing.
    ''' </summary>
    Public Property ISPRIMARYRECORD() As System.Nullable(Of Boolean) = False

    Public Property KNOWNNAME() As String

    Public Property EDUCATIONALHISTORYTYPECODEID() As System.Nullable(Of System.Guid)

    Public Property EDUCATIONALHISTORYSTATUSCODEID() As System.Nullable(Of System.Guid)

    ''' <summary>
    ''' Not nullable, so it always has a value, Unknown (0) by default, and is always passed on
    ''' save.
    ''' </summary>
    Public Property CONSTITUENCYSTATUSCODE() As CONSTITUENCYSTATUSCODEVALUES = CONSTITUENCYSTATUSCODEVALUES.Unknown

    Public Property EDUCATIONALDEGREECODEID() As System.Nullable(Of System.Guid)

    Public Property STARTDATE() As FuzzyDate

    Public Property ENDDATE() As FuzzyDate

    ''' <summary>
    ''' Public fields, not properties. They stay Nothing until SetValues finds the matching key, and
    ''' on save Nothing is passed through as is.
    ''' </summary>
    Public EDUCATIONALMAJOR As EDUCATIONALMAJOR_DATAITEM()

    Public EDUCATIONALMINOR As EDUCATIONALMINOR_DATAITEM()

    ''' <summary>
    ''' A plain Decimal, so an unset GPA is 0 and not Nothing, and it is passed as 0 on save.
    ''' </summary>
    Public Property GPA() As Decimal

    Public Property CLASSOF() As System.Nullable(Of Integer)

    Public Property FRATERNITY() As String

#End Region ' Properties
    ''' <summary>
    ''' Returns the add form's spec id, so the data object and its loader refer to the same form.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
        Get
            Return EducationalHistoryAddForm.SpecId
        End Get
    End Property

    Public Overrides Function ToDataFormItem() As DataFormItem
        Return BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Only keys that are found overwrite members, so calling this twice merges the second item
    ''' over the first rather than resetting the object.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)

        If (dfi Is Nothing) Then
            Return
        End If

        'LoadRequest

        Dim value As Object = Nothing
        Dim dfv As DataFormFieldValue = Nothing
        Dim strValue As String = Nothing
        ' Shared by all four Guid keys. A successful read overwrites it before the assignment, and
        ' a failed read skips the assignment, so a stale value never reaches the wrong property.
        Dim guidValue As System.Guid = System.Guid.Empty

        'EDUCATIONALINSTITUTIONID
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALINSTITUTIONID", guidValue) Then
            Me.EDUCATIONALINSTITUTIONID = guidValue
        End If

        'ISPRIMARYRECORD
        Dim booleanValue As Boolean = False
        If dfi.TryGetValueForPropertyAssignment("ISPRIMARYRECORD", booleanValue) Then
            Me.ISPRIMARYRECORD = booleanValue
        End If

        'KNOWNNAME
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("KNOWNNAME", strValue) Then
            Me.KNOWNNAME = strValue
        End If

        'EDUCATIONALHISTORYTYPECODEID
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORYTYPECODEID", guidValue) Then
            Me.EDUCATIONALHISTORYTYPECODEID = guidValue
        End If

        'EDUCATIONALHISTORYSTATUSCODEID
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORYSTATUSCODEID", guidValue) Then
            Me.EDUCATIONALHISTORYSTATUSCODEID = guidValue
        End If

        'CONSTITUENCYSTATUSCODE
        Dim byteValue As Byte = 0
        If dfi.TryGetValueForPropertyAssignment("CONSTITUENCYSTATUSCODE", byteValue) Then
            Me.CONSTITUENCYSTATUSCODE = byteValue
        End If

        'EDUCATIONALDEGREECODEID
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALDEGREECODEID", guidValue) Then
            Me.EDUCATIONALDEGREECODEID = guidValue
        End If

        'STARTDATE
        value = Nothing
        dfv = Nothing

        ' A string value is parsed with DataListStringValueToFuzzyDate, and any other value is
        ' cast to FuzzyDate. A missing key, Nothing or DBNull leaves STARTDATE as it was.
        If dfi.TryGetValue("STARTDATE", dfv) Then
            If dfv IsNot Nothing Then
                value = dfv.Value
                If ((value IsNot Nothing) AndAlso (Not (value Is System.DBNull.Value))) Then
                    If TypeOf value Is String Then
                        Me.STARTDATE = DataListUtility.DataListStringValueToFuzzyDate(CStr(value))
                    Else
                        Me.STARTDATE = CType(value, FuzzyDate)
                    End If
                End If
            End If
        End If

        'ENDDATE
        value = Nothing
        dfv = Nothing

        ' Same handling as STARTDATE, applied to the ENDDATE key.
        If dfi.TryGetValue("ENDDATE", dfv) Then
            If dfv IsNot Nothing Then
                value = dfv.Value
                If ((value IsNot Nothing) AndAlso (Not (value Is System.DBNull.Value))) Then
                    If TypeOf value Is String Then
                        Me.ENDDATE = DataListUtility.DataListStringValueToFuzzyDate(CStr(value))
                    Else
                        Me.ENDDATE = CType(value, FuzzyDate)
                    End If
                End If
            End If
        End If

        'EDUCATIONALMAJOR
        value = Nothing
        dfv = Nothing

        If dfi.TryGetValue("EDUCATIONALMAJOR", dfv) Then
            If dfv IsNot Nothing Then
                value = dfv.Value
                If ((value IsNot Nothing) AndAlso (Not (value Is System.DBNull.Value))) Then
                    ' value is typed Object, so Items is resolved at run time. If the field value
                    ' has no Items member, this line throws.
                    value = value.Items
                    If value IsNot Nothing Then
                        Dim li As System.Collections.Generic.List(Of EDUCATIONALMAJOR_DATAITEM) = New System.Collections.Generic.List(Of EDUCATIONALMAJOR_DATAITEM)
                        Dim child As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                        Dim item As EDUCATIONALMAJOR_DATAITEM
                        ' One item per child in the order they arrive, each filled by the item's
                        ' own SetValues. Three children give a three-element array.
                        For Each child In value
                            item = New EDUCATIONALMAJOR_DATAITEM
                            item.SetValues(child)
                            li.Add(item)
                        Next

                        value = li.ToArray
                        ' Replaces the whole array, so majors already held are dropped, not
                        ' merged.
                        Me.EDUCATIONALMAJOR = CType(value, EDUCATIONALMAJOR_DATAITEM())

                    End If
                End If
            End If
        End If

        'EDUCATIONALMINOR
        value = Nothing
        dfv = Nothing

        If dfi.TryGetValue("EDUCATIONALMINOR", dfv) Then
            If dfv IsNot Nothing Then
                value = dfv.Value
                If ((value IsNot Nothing) AndAlso (Not (value Is System.DBNull.Value))) Then
                    ' Same run-time lookup and rebuild as the majors, but into
                    ' EDUCATIONALMINOR_DATAITEM.
                    value = value.Items
                    If value IsNot Nothing Then
                        Dim li As System.Collections.Generic.List(Of EDUCATIONALMINOR_DATAITEM) = New System.Collections.Generic.List(Of EDUCATIONALMINOR_DATAITEM)
                        Dim child As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                        Dim item As EDUCATIONALMINOR_DATAITEM
                        For Each child In value
                            item = New EDUCATIONALMINOR_DATAITEM
                            item.SetValues(child)
                            li.Add(item)
                        Next

                        value = li.ToArray
                        Me.EDUCATIONALMINOR = CType(value, EDUCATIONALMINOR_DATAITEM())

                    End If
                End If
            End If
        End If

        'GPA
        value = Nothing
        dfv = Nothing


        If dfi.TryGetValue("GPA", dfv) Then
            If dfv IsNot Nothing Then
                value = dfv.Value
                If ((value IsNot Nothing) AndAlso (Not (value Is System.DBNull.Value))) Then
                    If TypeOf value Is String Then
                        ' A string is parsed with DataListStringValueToDec, and any other value
                        ' goes through CDec. For example, a stored Double 3.5 becomes 3.5D.
                        Me.GPA = DataListUtility.DataListStringValueToDec(CStr(value))
                    Else
                        Me.GPA = CDec(value)
                    End If
                End If
            End If
        End If

        'CLASSOF
        value = Nothing
        dfv = Nothing

        If dfi.TryGetValue("CLASSOF", dfv) Then
            If dfv IsNot Nothing Then
                value = dfv.Value
                If ((value IsNot Nothing) AndAlso (Not (value Is System.DBNull.Value))) Then
                    If TypeOf value Is String Then
                        ' A string is parsed with DataListStringValueToInt, and any other value is
                        ' cast to Nullable(Of Integer).
                        Me.CLASSOF = DataListUtility.DataListStringValueToInt(CStr(value))
                    Else
                        Me.CLASSOF = CType(value, System.Nullable(Of Integer))
                    End If
                End If
            End If
        End If

        'FRATERNITY
        strValue = Nothing
        ' Same TryGetValueForPropertyAssignment pattern as KNOWNNAME.
        If dfi.TryGetValueForPropertyAssignment("FRATERNITY", strValue) Then
            Me.FRATERNITY = strValue
        End If


    End Sub

    ''' <summary>
    ''' Writes each member under the same key SetValues reads, so a save followed by a load gives
    ''' back the same values. Assigning a Nullable to the Object variable boxes the inner value, or
    ''' Nothing when it has no value, and that result is what SetValueIfNotNull receives.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataFormItem

        Dim dfi As DataFormItem = New DataFormItem
        Dim value As Object = Nothing

        'EDUCATIONALINSTITUTIONID
        value = Me.EDUCATIONALINSTITUTIONID

        dfi.SetValueIfNotNull("EDUCATIONALINSTITUTIONID", value)

        'ISPRIMARYRECORD
        value = Me.ISPRIMARYRECORD

        dfi.SetValueIfNotNull("ISPRIMARYRECORD", value)

        'KNOWNNAME
        value = Me.KNOWNNAME

        dfi.SetValueIfNotNull("KNOWNNAME", value)

        'EDUCATIONALHISTORYTYPECODEID
        value = Me.EDUCATIONALHISTORYTYPECODEID

        dfi.SetValueIfNotNull("EDUCATIONALHISTORYTYPECODEID", value)

        'EDUCATIONALHISTORYSTATUSCODEID
        value = Me.EDUCATIONALHISTORYSTATUSCODEID

        dfi.SetValueIfNotNull("EDUCATIONALHISTORYSTATUSCODEID", value)

        'CONSTITUENCYSTATUSCODE
        value = Me.CONSTITUENCYSTATUSCODE

        dfi.SetValueIfNotNull("CONSTITUENCYSTATUSCODE", value)

        'EDUCATIONALDEGREECODEID
        value = Me.EDUCATIONALDEGREECODEID

        dfi.SetValueIfNotNull("EDUCATIONALDEGREECODEID", value)

        'STARTDATE
        value = Me.STARTDATE.ToStorageString

        dfi.SetValueIfNotNull("STARTDATE", value)

        'ENDDATE
        value = Me.ENDDATE.ToStorageString

        dfi.SetValueIfNotNull("ENDDATE", value)

        'EDUCATIONALMAJOR
        value = Me.EDUCATIONALMAJOR

        ' Each major becomes its own DataFormItem in array order, so the saved list mirrors the
        ' array. An empty array yields an empty DataFormItem array, not Nothing.
        If value IsNot Nothing AndAlso value IsNot System.DBNull.Value Then
            Dim li As System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Dim item As EDUCATIONALMAJOR_DATAITEM
            Dim childDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            For Each item In value
                childDfi = item.BuildDataFormItemForSave
                li.Add(childDfi)
            Next
            value = li.ToArray
        End If

        dfi.SetValueIfNotNull("EDUCATIONALMAJOR", value)

        'EDUCATIONALMINOR
        value = Me.EDUCATIONALMINOR

        ' Same conversion as the majors, using each minor's BuildDataFormItemForSave.
        If value IsNot Nothing AndAlso value IsNot System.DBNull.Value Then
            Dim li As System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Dim item As EDUCATIONALMINOR_DATAITEM
            Dim childDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            For Each item In value
                childDfi = item.BuildDataFormItemForSave
                li.Add(childDfi)
            Next
            value = li.ToArray
        End If

        dfi.SetValueIfNotNull("EDUCATIONALMINOR", value)

        'GPA
        value = Me.GPA

        dfi.SetValueIfNotNull("GPA", value)

        'CLASSOF
        value = Me.CLASSOF

        dfi.SetValueIfNotNull("CLASSOF", value)

        'FRATERNITY
        value = Me.FRATERNITY

        dfi.SetValueIfNotNull("FRATERNITY", value)


        Return dfi

    End Function

    ''' <summary>
    ''' Routes the base class entry point into SetValues, which returns at once for Nothing.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
        Me.SetValues(dataFormItem)
    End Sub

    ''' <summary>
    ''' One row of the majors list, holding a row ID, a major code ID and a comment.
    ''' </summary>
    Public NotInheritable Class EDUCATIONALMAJOR_DATAITEM

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
        End Sub

#Region "Properties"
        Public Property ID() As System.Nullable(Of System.Guid)

        Public Property EDUCATIONALMAJORCODEID() As System.Nullable(Of System.Guid)

        Public Property COMMENT() As String

#End Region ' Properties

        ''' <summary>
        ''' Called once per child DataFormItem from the outer SetValues, and uses the same
        ''' read-if-found pattern as that method.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)

            'LoadRequest

            Dim value As Object = Nothing
            Dim dfv As DataFormFieldValue = Nothing
            Dim strValue As String = Nothing
            Dim guidValue As System.Guid = System.Guid.Empty

            'ID
            If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                Me.ID = guidValue
            End If

            'EDUCATIONALMAJORCODEID
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALMAJORCODEID", guidValue) Then
                Me.EDUCATIONALMAJORCODEID = guidValue
            End If

            'COMMENT
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("COMMENT", strValue) Then
                Me.COMMENT = strValue
            End If


        End Sub

        ''' <summary>
        ''' Called by the outer BuildDataFormItemForSave for each row, and writes the keys this
        ''' class's SetValues reads.
        ''' </summary>
        Friend Function BuildDataFormItemForSave() As DataFormItem

            Dim dfi As DataFormItem = New DataFormItem
            Dim value As Object = Nothing

            'ID
            value = Me.ID

            dfi.SetValueIfNotNull("ID", value)

            'EDUCATIONALMAJORCODEID
            value = Me.EDUCATIONALMAJORCODEID

            dfi.SetValueIfNotNull("EDUCATIONALMAJORCODEID", value)

            'COMMENT
            value = Me.COMMENT

            dfi.SetValueIfNotNull("COMMENT", value)


            Return dfi

        End Function

    End Class

    ''' <summary>
    ''' One row of the minors list. It reads and writes the same three keys as
    ''' EDUCATIONALMAJOR_DATAITEM, EDUCATIONALMAJORCODEID included.
    ''' </summary>
    Public NotInheritable Class EDUCATIONALMINOR_DATAITEM

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
        End Sub

#Region "Properties"
        Public Property ID() As System.Nullable(Of System.Guid)

        Public Property EDUCATIONALMAJORCODEID() As System.Nullable(Of System.Guid)

        Public Property COMMENT() As String

#End Region ' Properties

        ''' <summary>
        ''' Called once per child of the EDUCATIONALMINOR value by the outer SetValues.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)

            'LoadRequest

            Dim value As Object = Nothing
            Dim dfv As DataFormFieldValue = Nothing
            Dim strValue As String = Nothing
            Dim guidValue As System.Guid = System.Guid.Empty

            'ID
            If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                Me.ID = guidValue
            End If

            'EDUCATIONALMAJORCODEID
            If dfi.TryGetValueForPropertyAssignment("EDUCATIONALMAJORCODEID", guidValue) Then
                Me.EDUCATIONALMAJORCODEID = guidValue
            End If

            'COMMENT
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("COMMENT", strValue) Then
                Me.COMMENT = strValue
            End If


        End Sub

        ''' <summary>
        ''' Mirror of SetValues for one minor row.
        ''' </summary>
        Friend Function BuildDataFormItemForSave() As DataFormItem

            Dim dfi As DataFormItem = New DataFormItem
            Dim value As Object = Nothing

            'ID
            value = Me.ID

            dfi.SetValueIfNotNull("ID", value)

            'EDUCATIONALMAJORCODEID
            value = Me.EDUCATIONALMAJORCODEID

            dfi.SetValueIfNotNull("EDUCATIONALMAJORCODEID", value)

            'COMMENT
            value = Me.COMMENT

            dfi.SetValueIfNotNull("COMMENT", value)


            Return dfi

        End Function

    End Class

    ''' <summary>
    ''' The values 0 to 3 match the order of EducationalHistoryAddFormCodes GetList, and SetValues
    ''' loads them from a Byte.
    ''' </summary>
    Public Enum CONSTITUENCYSTATUSCODEVALUES
        Unknown = 0
        Currently_Attending = 1
        Incomplete = 2
        Graduated = 3
    End Enum

End Class
End Namespace
