' Holds the loaded values of the event invitation correspondence preview: the date sent, type,
' details, category, who added it, a comment, the site, and a list of responses. `SetValues`
' copies the scalar fields from a `DataFormItem` by name. It turns the nested `RESPONSES`
' collection into `RESPONSES_DATAITEM` rows, each filled by that row's own `SetValues`. The nested
' row type can also pack itself back into a `DataFormItem` with `BuildDataFormItemForSave`.
' `DataFormInstanceID` ties the data to
' `ConstituentCorrespondencePreviewEventInvitationViewForm.SpecId`.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.ConstituentCorrespondence



    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class ConstituentCorrespondencePreviewEventInvitationViewFormData
        Inherits ViewFormData

        <DebuggerNonUserCodeAttribute()> _
        Public Property [DATESENT]() As Nullable(Of Date)
            Get
                Return _DATESENT
            End Get
            Set(ByVal value As Nullable(Of Date))
                _DATESENT = value
            End Set
        End Property
        Private _DATESENT As Nullable(Of Date)

        <DebuggerNonUserCodeAttribute()> _
        Public Property [CORRESPONDENCETYPE]() As String
            Get
                Return _CORRESPONDENCETYPE
            End Get
            Set(ByVal value As String)
                _CORRESPONDENCETYPE = value
            End Set
        End Property
        Private _CORRESPONDENCETYPE As String

        <DebuggerNonUserCodeAttribute()> _
        Public Property [DETAILS]() As String
            Get
                Return _DETAILS
            End Get
            Set(ByVal value As String)
                _DETAILS = value
            End Set
        End Property
        Private _DETAILS As String

        <DebuggerNonUserCodeAttribute()> _
        Public Property [CATEGORY]() As String
            Get
                Return _CATEGORY
            End Get
            Set(ByVal value As String)
                _CATEGORY = value
            End Set
        End Property
        Private _CATEGORY As String

        <DebuggerNonUserCodeAttribute()> _
        Public Property [ADDEDBY]() As String
            Get
                Return _ADDEDBY
            End Get
            Set(ByVal value As String)
                _ADDEDBY = value
            End Set
        End Property
        Private _ADDEDBY As String

        <DebuggerNonUserCodeAttribute()> _
        Public Property [COMMENT]() As String
            Get
                Return _COMMENT
            End Get
            Set(ByVal value As String)
                _COMMENT = value
            End Set
        End Property
        Private _COMMENT As String


        ''' <summary>
        ''' A public array field rather than a property, so callers can replace or change it
        ''' directly. It stays `Nothing` until a load supplies a `RESPONSES` value, and becomes an
        ''' empty array when that value has no items.
        ''' </summary>
        Public RESPONSES() As RESPONSES_DATAITEM


        <DebuggerNonUserCodeAttribute()> _
        Public Property [SITE]() As String
            Get
                Return _SITE
            End Get
            Set(ByVal value As String)
                _SITE = value
            End Set
        End Property
        Private _SITE As String

#Region "Nested types"

        ''' <summary>
        ''' One row of the responses collection, with a date, a response category and a response id.
        ''' It is filled from a child `DataFormItem` and can be turned back into one.
        ''' </summary>
        <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
        Public NotInheritable Class RESPONSES_DATAITEM

            <DebuggerNonUserCodeAttribute()> _
            Public Sub New()
            End Sub

            <DebuggerNonUserCodeAttribute()> _
            Public Property [DATE]() As Nullable(Of Date)
                Get
                    Return _DATE
                End Get
                Set(ByVal value As Nullable(Of Date))
                    _DATE = value
                End Set
            End Property
            Private _DATE As Nullable(Of Date)

            <DebuggerNonUserCodeAttribute()> _
            Public Property [RESPONSECATEGORY]() As String
                Get
                    Return _RESPONSECATEGORY
                End Get
                Set(ByVal value As String)
                    _RESPONSECATEGORY = value
                End Set
            End Property
            Private _RESPONSECATEGORY As String

            <DebuggerNonUserCodeAttribute()> _
            Public Property [RESPONSEID]() As String
                Get
                    Return _RESPONSEID
                End Get
                Set(ByVal value As String)
                    _RESPONSEID = value
                End Set
            End Property
            Private _RESPONSEID As String


            ''' <summary>
            ''' Each field is copied only when present and not null, so fields missing from `dfi`
            ''' keep their earlier values.
            ''' </summary>
            Friend Overloads Sub SetValues(ByVal dfi As DataFormItem)
                Dim tdt As Nullable(Of Date) = Nothing
                Dim tfv As DataFormFieldValue = Nothing
                Dim t As Object = Nothing


                tfv = Nothing
                ' The date goes through the typed helper; the two text fields below read the raw
                ' value instead.
                If dfi.TryGetValueForPropertyAssignment("DATE", tdt) Then Me.DATE = tdt

                t = Nothing
                tfv = Nothing
                If dfi.TryGetValue("RESPONSECATEGORY", tfv) Then
                    If tfv IsNot Nothing Then
                        t = tfv.Value
                        ' Null and `DBNull` both skip the assignment.
                        If (Not (t Is Nothing) AndAlso Not (t Is DBNull.Value)) Then
                            ' Both branches perform the same conversion. A string passes through
                            ' unchanged, while a non-string value is converted by Visual Basic's
                            ' runtime conversion to text, so an integer 7 becomes "7".
                            If (TypeOf t Is String) Then
                                Me.RESPONSECATEGORY = CType(t, String)
                            Else
                                Me.RESPONSECATEGORY = CType(t, String)
                            End If
                        End If
                    End If
                End If

                t = Nothing
                tfv = Nothing
                If dfi.TryGetValue("RESPONSEID", tfv) Then
                    If tfv IsNot Nothing Then
                        t = tfv.Value
                        If (Not (t Is Nothing) AndAlso Not (t Is DBNull.Value)) Then
                            If (TypeOf t Is String) Then
                                Me.RESPONSEID = CType(t, String)
                            Else
                                Me.RESPONSEID = CType(t, String)
                            End If
                        End If
                    End If
                End If

            End Sub


            ''' <summary>
            ''' Builds a new `DataFormItem` holding this row's three values under the same names
            ''' `SetValues` reads, so a row can round-trip through both methods.
            ''' </summary>
            <DebuggerNonUserCodeAttribute()> _
            Friend Function BuildDataFormItemForSave() As DataFormItem
                Dim dfi As New DataFormItem()
                Dim o As Object = Nothing
                ' `DATE` is boxed into an `Object`; a `Nullable(Of Date)` with no value boxes to
                ' `Nothing`, which is what `SetValueIfNotNull` then receives.
                o = Me.DATE
                dfi.SetValueIfNotNull("DATE", o)
                o = Me.RESPONSECATEGORY
                dfi.SetValueIfNotNull("RESPONSECATEGORY", o)
                o = Me.RESPONSEID
                dfi.SetValueIfNotNull("RESPONSEID", o)
                Return dfi
            End Function

        End Class

#End Region

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' A null reply, or one without an item, yields an instance with all defaults and
        ''' `RESPONSES` left as `Nothing`.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal reply As DataFormLoadReply)
            MyBase.New()
            If reply IsNot Nothing Then
                If reply.DataFormItem IsNot Nothing Then
                    SetValues(reply.DataFormItem)
                End If
            End If
        End Sub

        ''' <summary>
        ''' The XML is passed to the inherited string overload of `SetValuesFromDataFormItem`, which
        ''' leads to the `DataFormItem` override below.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New()
            SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        ''' <summary>
        ''' Uses the loader class's `SpecId`, so the data and its loader always report the same form
        ''' identifier.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                Return ConstituentCorrespondencePreviewEventInvitationViewForm.SpecId
            End Get
        End Property


        ''' <summary>
        ''' Sets the values on this instance using the values in the specified 
        ''' Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem instance.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()> _
        Friend Overloads Sub SetValues(ByVal dfi As DataFormItem)
            ' `tdt` holds the date, `ts` the text fields, and `tfv` with `t` handle the nested
            ' collection, which needs its raw value.
            Dim tdt As Nullable(Of Date) = Nothing
            Dim tfv As DataFormFieldValue = Nothing
            Dim ts As String = Nothing
            Dim t As Object = Nothing


            ts = Nothing
            ' Each scalar property is set only when the lookup succeeds; otherwise its current
            ' value stays.
            If dfi.TryGetValueForPropertyAssignment("DATESENT", tdt) Then Me.DATESENT = tdt

            ts = Nothing
            If dfi.TryGetValueForPropertyAssignment("CORRESPONDENCETYPE", ts) Then Me.CORRESPONDENCETYPE = ts

            ts = Nothing
            If dfi.TryGetValueForPropertyAssignment("DETAILS", ts) Then Me.DETAILS = ts

            ts = Nothing
            If dfi.TryGetValueForPropertyAssignment("CATEGORY", ts) Then Me.CATEGORY = ts

            ts = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDEDBY", ts) Then Me.ADDEDBY = ts

            ts = Nothing
            If dfi.TryGetValueForPropertyAssignment("COMMENT", ts) Then Me.COMMENT = ts

            t = Nothing
            tfv = Nothing
            ' The nested collection is read as a raw field value, because it holds child items
            ' rather than a scalar.
            If dfi.TryGetValue("RESPONSES", tfv) Then
                If tfv IsNot Nothing Then
                    t = tfv.Value
                    If (Not (t Is Nothing) AndAlso Not (t Is DBNull.Value)) Then
                        ' `Items` is looked up on an `Object` at run time (late binding), so the
                        ' value's actual type must expose an `Items` member, or the call fails at
                        ' run time.
                        t = t.Items
                        If (t IsNot Nothing) Then
                            Dim al As New List(Of RESPONSES_DATAITEM)()
                            ' Each element must be a `DataFormItem`, or the loop's cast throws.
                            ' Each child becomes one `RESPONSES_DATAITEM` filled by its own
                            ' `SetValues`, keeping the source order. For example, three child
                            ' items give a three-element array.
                            For Each d As DataFormItem In CType(t, IEnumerable)
                                Dim ad As New RESPONSES_DATAITEM()
                                ad.SetValues(d)
                                al.Add(ad)
                            Next
                            ' The whole array is built first and assigned in one step, so
                            ' `RESPONSES` is replaced rather than appended to.
                            t = al.ToArray()
                            Me.RESPONSES = CType(t, RESPONSES_DATAITEM())
                        End If
                    End If
                End If
            End If

            ts = Nothing
            If dfi.TryGetValueForPropertyAssignment("SITE", ts) Then Me.SITE = ts

        End Sub

        ''' <summary> 
        ''' Sets the values on this instance using the values in the specified data form item. 
        ''' </summary>
        <DebuggerNonUserCodeAttribute()> _
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            ' The single point where both construction paths reach `SetValues`.
            Me.SetValues(dataFormItem)
        End Sub


    End Class

End Namespace
