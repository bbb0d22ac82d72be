' Holds one phone record's form fields as typed properties and converts them to and from the
' service's DataFormItem. SetValues copies each named field in when its lookup succeeds. It also
' builds an array of household-member rows from the nested collection, and each row fills itself
' through its own SetValues. BuildDataFormItemForSave goes the other way, producing the save item
' that ToDataFormItem returns. Constructors cover the web service proxy, a load reply with its
' request, a ready item and raw XML, and the data reports PhoneEditForm's spec id as its form
' instance id.
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.Phone

    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1034")> _
    Public NotInheritable Class PhoneEditFormData
        Inherits EditFormData

#Region "Nested Types"

#Region "MATCHINGHOUSEHOLDMEMBERS_DATAITEM"

        ''' <summary>
        ''' One row of the household-member collection; the parent's SetValues builds one per child
        ''' DataFormItem, and the Friend mapping methods are reachable only inside the assembly.
        ''' </summary>
        <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1034")> _
        <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1002")> _
        Public NotInheritable Class MATCHINGHOUSEHOLDMEMBERS_DATAITEM

#Region "Constructors"

            'Used By Web Service proxy
            <System.Diagnostics.DebuggerNonUserCode()> _
            Public Sub New()
            End Sub

#End Region

#Region "Fields"

            Private _CONSTITUENTID As Global.System.Nullable(Of Global.System.Guid)

            Private _NAME As System.String

            Private _RELATIONSHIPTOPRIMARY As System.String

#End Region

#Region "Properties"

            Public Property CONSTITUENTID() As Global.System.Nullable(Of Global.System.Guid)
                Get
                    Return _CONSTITUENTID
                End Get
                Set(ByVal value As Global.System.Nullable(Of Global.System.Guid))
                    _CONSTITUENTID = value
                End Set
            End Property

            Public Property NAME() As System.String
                Get
                    Return _NAME
                End Get
                Set(ByVal value As System.String)
                    _NAME = value
                End Set
            End Property

            Public Property RELATIONSHIPTOPRIMARY() As System.String
                Get
                    Return _RELATIONSHIPTOPRIMARY
                End Get
                Set(ByVal value As System.String)
                    _RELATIONSHIPTOPRIMARY = value
                End Set
            End Property

#End Region

#Region "Methods"

            'Used By Web Service Proxy
            Friend Sub SetValues(ByVal dfi As DataFormItem)
                Dim objValue As Object = Nothing
                Dim valueItem As DataFormFieldValue = Nothing
                Dim strValue As String = Nothing
                Dim guidValue As Guid = Guid.Empty

                ' Properties are set only on a successful lookup, so missing fields leave a fresh
                ' row's values at Nothing.
                If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", guidValue) Then
                    Me.CONSTITUENTID = guidValue
                End If

                ' Reset before each string lookup so one field's text cannot carry over to the
                ' next if a lookup leaves the argument untouched.
                strValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("NAME", strValue) Then
                    Me.NAME = strValue

                End If

                strValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTOPRIMARY", strValue) Then
                    Me.RELATIONSHIPTOPRIMARY = strValue

                End If

                Dim dateValue As Date?

            End Sub

            ''' <summary>
            ''' Returns a new item on each call; a CONSTITUENTID with no value boxes to Nothing
            ''' before reaching SetValueIfNotNull.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As DataFormItem
                Dim dfi As DataFormItem = New DataFormItem()
                Dim value As Object = Nothing
                value = CONSTITUENTID
                dfi.SetValueIfNotNull("CONSTITUENTID", value)
                value = NAME
                dfi.SetValueIfNotNull("NAME", value)
                value = RELATIONSHIPTOPRIMARY
                dfi.SetValueIfNotNull("RELATIONSHIPTOPRIMARY", value)
                Return dfi
            End Function

#End Region

        End Class

#End Region

#End Region

#Region "Fields"

        ''' <summary>
        ''' Each field pairs with a key string in SetValues and BuildDataFormItemForSave, and those
        ''' strings must match the service's field names exactly.
        ''' </summary>
        Private _PHONETYPECODEID As Global.System.Nullable(Of Global.System.Guid)

        Private _NUMBER As System.String

        Private _PRIMARY As Global.System.Nullable(Of Boolean)

        Private _DONOTCALL As Global.System.Nullable(Of Boolean)

        Private _SPOUSENAME As System.String

        Private _SPOUSEHASMATCHINGPHONE As Global.System.Nullable(Of Boolean)

        Private _UPDATEMATCHINGSPOUSEPHONE As Global.System.Nullable(Of Boolean)

        Private _ISHOUSEHOLD As Global.System.Nullable(Of Boolean)

        Private _ISHOUSEHOLDMEMBER As Global.System.Nullable(Of Boolean)

        Private _UPDATEMATCHINGHOUSEHOLDPHONE As Global.System.Nullable(Of Boolean)

        ''' <summary>
        ''' Public field. It stays Nothing until SetValues finds the collection, and an empty
        ''' collection yields a zero-length array.
        ''' </summary>
        Public MATCHINGHOUSEHOLDMEMBERS As PhoneEditFormData.MATCHINGHOUSEHOLDMEMBERS_DATAITEM()

#End Region

#Region "Constructors"

        'used by web service proxy
        Public Sub New()
            ' No record id is known yet; fields are filled later through SetValues or
            ' SetValuesFromDataFormItem.
            MyBase.New(Nothing)
        End Sub

        'used by Form Provider
        Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
            ' Reads request.RecordID, so request must not be Nothing; a Nothing reply or reply
            ' item leaves every field unset.
            MyBase.New(request.RecordID)
            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
                SetValues(reply.DataFormItem)
            End If
        End Sub

        Public Sub New(ByVal dfi As DataFormItem)
            ' A Nothing item gives an object with all fields unset; the base part comes from its
            ' parameterless constructor.
            If dfi IsNot Nothing Then
                SetValues(dfi)
            End If
        End Sub

        Public Sub New(ByVal dataFormItemXml As String)
            ' Passes the raw XML to the base class's string overload rather than parsing it here.
            MyBase.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

#End Region

#Region "Properties"

        Public Property PHONETYPECODEID() As Global.System.Nullable(Of Global.System.Guid)
            Get
                Return _PHONETYPECODEID
            End Get
            Set(ByVal value As Global.System.Nullable(Of Global.System.Guid))
                _PHONETYPECODEID = value
            End Set
        End Property

        Public Property NUMBER() As System.String
            Get
                Return _NUMBER
            End Get
            Set(ByVal value As System.String)
                _NUMBER = value
            End Set
        End Property

        Public Property PRIMARY() As Global.System.Nullable(Of Boolean)
            Get
                Return _PRIMARY
            End Get
            Set(ByVal value As Global.System.Nullable(Of Boolean))
                _PRIMARY = value
            End Set
        End Property

        Public Property DONOTCALL() As Global.System.Nullable(Of Boolean)
            Get
                Return _DONOTCALL
            End Get
            Set(ByVal value As Global.System.Nullable(Of Boolean))
                _DONOTCALL = value
            End Set
        End Property

        Public Property SPOUSENAME() As System.String
            Get
                Return _SPOUSENAME
            End Get
            Set(ByVal value As System.String)
                _SPOUSENAME = value
            End Set
        End Property

        Public Property SPOUSEHASMATCHINGPHONE() As Global.System.Nullable(Of Boolean)
            Get
                Return _SPOUSEHASMATCHINGPHONE
            End Get
            Set(ByVal value As Global.System.Nullable(Of Boolean))
                _SPOUSEHASMATCHINGPHONE = value
            End Set
        End Property

        Public Property UPDATEMATCHINGSPOUSEPHONE() As Global.System.Nullable(Of Boolean)
            Get
                Return _UPDATEMATCHINGSPOUSEPHONE
            End Get
            Set(ByVal value As Global.System.Nullable(Of Boolean))
                _UPDATEMATCHINGSPOUSEPHONE = value
            End Set
        End Property

        Public Property ISHOUSEHOLD() As Global.System.Nullable(Of Boolean)
            Get
                Return _ISHOUSEHOLD
            End Get
            Set(ByVal value As Global.System.Nullable(Of Boolean))
                _ISHOUSEHOLD = value
            End Set
        End Property

        Public Property ISHOUSEHOLDMEMBER() As Global.System.Nullable(Of Boolean)
            Get
                Return _ISHOUSEHOLDMEMBER
            End Get
            Set(ByVal value As Global.System.Nullable(Of Boolean))
                _ISHOUSEHOLDMEMBER = value
            End Set
        End Property

        Public Property UPDATEMATCHINGHOUSEHOLDPHONE() As Global.System.Nullable(Of Boolean)
            Get
                Return _UPDATEMATCHINGHOUSEHOLDPHONE
            End Get
            Set(ByVal value As Global.System.Nullable(Of Boolean))
                _UPDATEMATCHINGHOUSEHOLDPHONE = value
            End Set
        End Property

        ''' <summary>
        ''' Reports PhoneEditForm's SpecId, so this data is identified with that form's spec rather
        ''' than with a spec held in this file.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                Return PhoneEditForm.SpecId
            End Get
        End Property

#End Region

#Region "Methods"

        ''' <summary>
        ''' Save path: the returned item carries only what BuildDataFormItemForSave writes.
        ''' </summary>
        Public Overrides Function ToDataFormItem() As DataFormItem
            Return BuildDataFormItemForSave()
        End Function

        'Used by Web Service Proxy
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            Dim objValue As Object = Nothing
            Dim valueItem As DataFormFieldValue = Nothing
            Dim strValue As String = Nothing
            Dim guidValue As Guid = Guid.Empty
            Dim boolValue As Boolean

            ' A successful lookup wraps the Guid in the Nullable, so PHONETYPECODEID has a value
            ' even when that Guid is Guid.Empty.
            If dfi.TryGetValueForPropertyAssignment("PHONETYPECODEID", guidValue) Then
                Me.PHONETYPECODEID = guidValue
            End If

            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("NUMBER", strValue) Then
                Me.NUMBER = strValue

            End If

            ' boolValue goes back to False before each lookup, but the property changes only on
            ' success, so a missing flag stays Nothing instead of False.
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("PRIMARY", boolValue) Then
                Me.PRIMARY = boolValue
            End If


            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("DONOTCALL", boolValue) Then
                Me.DONOTCALL = boolValue
            End If


            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("SPOUSENAME", strValue) Then
                Me.SPOUSENAME = strValue

            End If

            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("SPOUSEHASMATCHINGPHONE", boolValue) Then
                Me.SPOUSEHASMATCHINGPHONE = boolValue
            End If


            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGSPOUSEPHONE", boolValue) Then
                Me.UPDATEMATCHINGSPOUSEPHONE = boolValue
            End If


            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ISHOUSEHOLD", boolValue) Then
                Me.ISHOUSEHOLD = boolValue
            End If


            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("ISHOUSEHOLDMEMBER", boolValue) Then
                Me.ISHOUSEHOLDMEMBER = boolValue
            End If


            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGHOUSEHOLDPHONE", boolValue) Then
                Me.UPDATEMATCHINGHOUSEHOLDPHONE = boolValue
            End If



            ' Both locals are cleared so no value from the scalar lookups leaks into the
            ' collection branch.
            objValue = Nothing
            valueItem = Nothing
            Dim dateValue As Date?
            If dfi.TryGetValue("MATCHINGHOUSEHOLDMEMBERS", valueItem) Then
                If valueItem IsNot Nothing Then
                    objValue = valueItem.Value
                    ' A present field holding Nothing or DBNull.Value leaves
                    ' MATCHINGHOUSEHOLDMEMBERS unchanged.
                    If objValue IsNot Nothing AndAlso objValue IsNot DBNull.Value Then
                        ' Late-bound access through Object, which needs Option Strict off; a value
                        ' whose type has no Items member fails at run time.
                        objValue = objValue.Items
                        If objValue IsNot Nothing Then
                            Dim list As New List(Of PhoneEditFormData.MATCHINGHOUSEHOLDMEMBERS_DATAITEM)
                            ' For Each casts each element to DataFormItem and throws
                            ' InvalidCastException on anything else. For example, two child items
                            ' become a two-element array in source order.
                            For Each i As DataFormItem In DirectCast(objValue, IEnumerable)
                                Dim item As New PhoneEditFormData.MATCHINGHOUSEHOLDMEMBERS_DATAITEM
                                item.SetValues(i)
                                list.Add(item)
                            Next
                            ' The array is a separate copy of the rows, so editing it does not
                            ' change the DataFormItem it came from.
                            objValue = list.ToArray()
                            'simple array of new class 
                            Me.MATCHINGHOUSEHOLDMEMBERS = DirectCast(objValue, PhoneEditFormData.MATCHINGHOUSEHOLDMEMBERS_DATAITEM())
                        End If
                    End If
                End If
            End If

        End Sub

        ''' <summary>
        ''' Puts six scalars in the save item. SPOUSENAME, SPOUSEHASMATCHINGPHONE, ISHOUSEHOLD,
        ''' ISHOUSEHOLDMEMBER and the household-member rows are loaded but not written.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As DataFormItem = New DataFormItem()
            Dim value As Object = Nothing
            value = PHONETYPECODEID
            dfi.SetValueIfNotNull("PHONETYPECODEID", value)
            value = NUMBER
            dfi.SetValueIfNotNull("NUMBER", value)
            ' A PRIMARY of Nothing boxes to Nothing, while False boxes to a real False.
            ' SetValueIfNotNull therefore receives Nothing for an unset flag but a boxed False for
            ' a cleared one.
            value = PRIMARY
            dfi.SetValueIfNotNull("PRIMARY", value)
            value = DONOTCALL
            dfi.SetValueIfNotNull("DONOTCALL", value)
            value = UPDATEMATCHINGSPOUSEPHONE
            dfi.SetValueIfNotNull("UPDATEMATCHINGSPOUSEPHONE", value)
            value = UPDATEMATCHINGHOUSEHOLDPHONE
            dfi.SetValueIfNotNull("UPDATEMATCHINGHOUSEHOLDPHONE", value)

            Return dfi
        End Function

        ''' <summary>
        ''' Routes any DataFormItem given through the base-class entry point into the same SetValues
        ''' mapping used on load.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            SetValues(dataFormItem)
        End Sub

#End Region

    End Class

End Namespace
