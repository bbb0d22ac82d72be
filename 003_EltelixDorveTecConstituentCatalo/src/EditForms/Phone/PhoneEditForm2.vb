' Loads a phone edit form from the web service and maps its field values to and from typed
' properties. PhoneEditForm2 holds the form spec id and builds load requests, and LoadData passes
' a request to DataFormServices.GetFormData to get a PhoneEditForm2Data. PhoneEditForm2Data copies
' each named field out of a DataFormItem through SetValues and turns the MATCHINGHOUSEHOLDMEMBERS
' collection into an array of nested row objects. For saving, ToDataFormItem builds a new
' DataFormItem from the properties. The data object reports PhoneEditForm2's spec id as its form
' instance id, so loading and identification share one Guid.
Option Explicit On

Imports System.CodeDom.Compiler
Imports System.Linq

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.Phone
    ''' <summary>
    ''' Static-only entry point for this form: the private constructor blocks instances, and every
    ''' member works from the one spec id.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1062:ValidateArgumentsOfPublicMethods")> _
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1726")> _
    Public NotInheritable Class PhoneEditForm2

#Region "Fields"

        ''' <summary>
        ''' Identifies the form spec on the service. Load requests and
        ''' PhoneEditForm2Data.DataFormInstanceID both read it, so changing it changes which form is
        ''' loaded and which form the data claims to belong to.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid("bf7af6fc-696f-4ade-ba56-3d7fc8c2d29d")

#End Region

#Region "Properties"

        Public Shared ReadOnly Property SpecId As Guid
            Get
                Return _specId
            End Get
        End Property

#End Region

#Region "Methods"

        Private Sub New()
        End Sub

        ''' <summary>
        ''' Returns a request already bound to this spec. Callers may set RecordID or other request
        ''' fields before passing it to the request overload of LoadData.
        ''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Builds the spec-bound request, sets the record to load, then defers to the request
        ''' overload, so both overloads reach the service the same way.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As PhoneEditForm2Data
            Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            request.RecordID = recordID
            Return LoadData(provider, request)
        End Function

        ''' <summary>
        ''' The type argument names the data class expected back from the reply.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As PhoneEditForm2Data
            Return DataFormServices.GetFormData(Of PhoneEditForm2Data)(provider, request)
        End Function

#End Region

    End Class

    ''' <summary>
    ''' Typed view of one phone record's form fields. Every scalar is Nullable or String, so a field
    ''' that never arrives stays Nothing rather than taking a default such as False or Guid.Empty.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1034")> _
    Public NotInheritable Class PhoneEditForm2Data
        Inherits EditFormData

#Region "Nested Types"

#Region "MATCHINGHOUSEHOLDMEMBERS_DATAITEM"

        ''' <summary>
        ''' One row of the household-members collection; the parent's SetValues builds one of these
        ''' per child DataFormItem.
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
                Dim boolValue As Boolean
                Dim dateValue As Date?


                ' Each field is copied only when the lookup succeeds, so a field missing from the
                ' item leaves the property as it was, which is Nothing on a new row.
                If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", guidValue) Then
                    Me.CONSTITUENTID = guidValue
                End If

                ' Cleared before each lookup so a string from the previous field cannot stand in
                ' if the lookup leaves the argument untouched.
                strValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("NAME", strValue) Then
                    Me.NAME = strValue

                End If

                strValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTOPRIMARY", strValue) Then
                    Me.RELATIONSHIPTOPRIMARY = strValue

                End If

            End Sub

            ''' <summary>
            ''' Builds a fresh item holding the row's three values. An unset CONSTITUENTID boxes to
            ''' Nothing, and that is what SetValueIfNotNull receives for it.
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
        ''' Each field pairs with an upper-case key string in SetValues and
        ''' BuildDataFormItemForSave, and those strings must match the service's field names
        ''' exactly.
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
        ''' Public field, not a property. It is Nothing until SetValues finds the collection, and an
        ''' empty collection gives a zero-length array rather than Nothing.
        ''' </summary>
        Public MATCHINGHOUSEHOLDMEMBERS As PhoneEditForm2Data.MATCHINGHOUSEHOLDMEMBERS_DATAITEM()

#End Region

#Region "Constructors"

        'used by web service proxy
        Public Sub New()
            ' Passes no record id; values arrive later through SetValues or
            ' SetValuesFromDataFormItem.
            MyBase.New(Nothing)
        End Sub

        'used by Form Provider
        Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
            ' request must not be Nothing, since its RecordID is read here. A Nothing reply or
            ' reply item leaves every field unset.
            MyBase.New(request.RecordID)
            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
                SetValues(reply.DataFormItem)
            End If
        End Sub

        ''' <summary>
        ''' Relies on the base class's parameterless constructor; a Nothing item yields an object
        ''' with every field unset.
        ''' </summary>
        Public Sub New(ByVal dfi As DataFormItem)
            If dfi IsNot Nothing Then
                SetValues(dfi)
            End If
        End Sub

        ''' <summary>
        ''' Hands the raw XML to the base class's string overload of SetValuesFromDataFormItem
        ''' rather than calling SetValues directly.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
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
        ''' Ties this data to PhoneEditForm2's spec, so the same Guid serves for loading and for
        ''' identifying the data.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                Return PhoneEditForm2.SpecId
            End Get
        End Property

#End Region

#Region "Methods"

        ''' <summary>
        ''' Save path: the item returned holds only the values BuildDataFormItemForSave writes.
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
            Dim dateValue As Date?


            ' A successful lookup wraps the Guid in the Nullable, so PHONETYPECODEID has a value
            ' even when that Guid is Guid.Empty.
            If dfi.TryGetValueForPropertyAssignment("PHONETYPECODEID", guidValue) Then
                Me.PHONETYPECODEID = guidValue
            End If

            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("NUMBER", strValue) Then
                Me.NUMBER = strValue

            End If

            ' boolValue is reset to False before each lookup. Because the property is set only on
            ' success, a missing field stays Nothing rather than becoming False.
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



            ' Both locals are cleared so nothing from the scalar lookups carries into the
            ' collection branch.
            objValue = Nothing
            valueItem = Nothing
            If dfi.TryGetValue("MATCHINGHOUSEHOLDMEMBERS", valueItem) Then
                If valueItem IsNot Nothing Then
                    objValue = valueItem.Value
                    ' A present field whose value is Nothing or DBNull.Value leaves
                    ' MATCHINGHOUSEHOLDMEMBERS as it was.
                    If objValue IsNot Nothing AndAlso objValue IsNot DBNull.Value Then
                        ' Late-bound member access on an Object. It compiles only with Option
                        ' Strict off, and it fails at run time if the value's type has no Items
                        ' member.
                        objValue = objValue.Items
                        If objValue IsNot Nothing Then
                            Dim list As New List(Of PhoneEditForm2Data.MATCHINGHOUSEHOLDMEMBERS_DATAITEM)
                            ' For Each casts each element to DataFormItem, so any other element
                            ' type raises InvalidCastException. For example, three child items
                            ' give a three-element array in the same order.
                            For Each i As DataFormItem In DirectCast(objValue, IEnumerable)
                                Dim item As New PhoneEditForm2Data.MATCHINGHOUSEHOLDMEMBERS_DATAITEM
                                item.SetValues(i)
                                list.Add(item)
                            Next
                            ' The array is a separate copy of the rows; changing it later does not
                            ' alter the DataFormItem it came from.
                            objValue = list.ToArray()
                            'simple array of new class 
                            Me.MATCHINGHOUSEHOLDMEMBERS = DirectCast(objValue, PhoneEditForm2Data.MATCHINGHOUSEHOLDMEMBERS_DATAITEM())
                        End If
                    End If
                End If
            End If

        End Sub

        ''' <summary>
        ''' Writes six of the scalar values. SPOUSENAME, SPOUSEHASMATCHINGPHONE, ISHOUSEHOLD,
        ''' ISHOUSEHOLDMEMBER and MATCHINGHOUSEHOLDMEMBERS are filled on load but are not placed in
        ''' the returned item.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As DataFormItem = New DataFormItem()
            Dim value As Object = Nothing
            value = PHONETYPECODEID
            dfi.SetValueIfNotNull("PHONETYPECODEID", value)
            value = NUMBER
            dfi.SetValueIfNotNull("NUMBER", value)
            ' An unset Nullable(Of Boolean) boxes to Nothing. So SetValueIfNotNull receives
            ' Nothing for a PRIMARY of Nothing, but a boxed False for a PRIMARY of False.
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
        ''' Lets base-class code holding a DataFormItem fill this object through the same SetValues
        ''' mapping used on load.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            SetValues(dataFormItem)
        End Sub

#End Region

    End Class
End Namespace
