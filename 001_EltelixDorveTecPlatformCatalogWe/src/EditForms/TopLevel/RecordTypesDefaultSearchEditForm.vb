Imports System
Imports System.Collections.Generic
Imports System.Linq

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace EditForms.TopLevel

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RecordTypesDefaultSearchEditForm

        ''' <summary>
        ''' Form spec identifier, read through SpecId. CreateLoadRequest uses it to build load
        ''' requests, and DataFormInstanceID reports it, so loads and saves point at the same form.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid

        ''' <summary>
        ''' The constructor is private and every member is Shared, so this class is only ever used
        ''' through its static calls and never instantiated.
        ''' </summary>
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' The request is built for this form's spec only. Callers can adjust it before passing it
        ''' to the two-argument LoadData overload. Call this first when the request needs changes;
        ''' otherwise the one-argument overload builds and sends it in one step.
        ''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Convenience path: builds a default request for the spec and loads with it.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Catalog.WebApiClient.EditForms.TopLevel.RecordTypesDefaultSearchEditFormData
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            Return LoadData(provider, request)
        End Function

        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As Catalog.WebApiClient.EditForms.TopLevel.RecordTypesDefaultSearchEditFormData
            ' The generic argument fixes the reply type, so the result comes back already typed as
            ' this form's data class.
            Return DataFormServices.GetFormData(Of Catalog.WebApiClient.EditForms.TopLevel.RecordTypesDefaultSearchEditFormData)(provider, request)
        End Function

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RecordTypesDefaultSearchEditFormData
        Inherits EditFormData

        ''' <summary>
        ''' Nothing is passed as the record id. RECORDTYPES stays Nothing until values are set.
        ''' </summary>
        Public Sub New()
            MyBase.New(Nothing)
        End Sub

#Region " Reply/Request Constructor "
        ''' <summary>
        ''' The record id is taken from the request, so request must not be Nothing. If the reply or
        ''' its DataFormItem is Nothing, the object keeps RECORDTYPES as Nothing.
        ''' </summary>
        Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            MyBase.New(request.RecordID)
            If (Not (reply) Is Nothing) Then
                If (Not (reply.DataFormItem) Is Nothing) Then
                    Me.SetValues(reply.DataFormItem)
                End If
            End If
        End Sub
#End Region
#Region " DFI Constructor "
        ''' <summary>
        ''' A Nothing item leaves the object empty instead of failing.
        ''' </summary>
        Public Sub New(ByVal dfi As DataFormItem)
            If (Not (dfi) Is Nothing) Then
                SetValues(dfi)
            End If
        End Sub
#End Region
#Region " DataFormItemXml Constructor "
        ''' <summary>
        ''' The XML text goes straight to the base class, which handles reading it. This class adds
        ''' no parsing of its own here.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub
#End Region

#Region " Property RECORDTYPES_DATAITEM "
        ''' <summary>
        ''' One row per record type. ID and NAME are read on load, but BuildDataFormItemForSave
        ''' writes only DEFAULTSEARCHLISTID.
        ''' </summary>
        Public NotInheritable Class RECORDTYPES_DATAITEM

            ''' <summary>
            ''' Nullable, so a row whose reply had no ID field keeps Nothing here instead of a
            ''' made-up Guid.
            ''' </summary>
            Public Property ID() As System.Nullable(Of System.Guid)

            Public Property NAME() As String

            Public Property DEFAULTSEARCHLISTID() As System.Nullable(Of System.Guid)

#Region " SetValues(...)  "
            Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim value As Object = Nothing
                Dim fieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                '
                ' ID
                Dim tempID As System.Guid = Nothing
                ' The property is assigned only when the lookup succeeds. A missing field leaves
                ' the current value, which is Nothing on a freshly built row.
                If dfi.TryGetValueForPropertyAssignment("ID", tempID) Then
                    Me.ID = tempID
                End If
                '
                ' NAME
                Dim tempNAME As String = Nothing
                ' Same rule as ID: a missing NAME field leaves NAME unchanged.
                If dfi.TryGetValueForPropertyAssignment("NAME", tempNAME) Then
                    Me.NAME = tempNAME
                End If
                '
                ' DEFAULTSEARCHLISTID
                Dim tempDEFAULTSEARCHLISTID As System.Guid = Nothing
                ' The temporary is a plain Guid, but it is stored into the Nullable property, so a
                ' found value always arrives as HasValue = True.
                If dfi.TryGetValueForPropertyAssignment("DEFAULTSEARCHLISTID", tempDEFAULTSEARCHLISTID) Then
                    Me.DEFAULTSEARCHLISTID = tempDEFAULTSEARCHLISTID
                End If
                '
            End Sub
#End Region
#Region " BuildDataFormItemForSave() "
            ''' <summary>
            ''' The row is written without ID or NAME, so changes to those on the client never reach
            ''' the saved item. Only DEFAULTSEARCHLISTID and the row's position in the array go out.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim value As Object = Nothing
                '
                ' DEFAULTSEARCHLISTID
                value = Me.DEFAULTSEARCHLISTID
                ' A Nullable Guid with no value boxes to Nothing. An unset DEFAULTSEARCHLISTID
                ' therefore reaches SetValueIfNotNull as Nothing, not as a Guid.
                dfi.SetValueIfNotNull("DEFAULTSEARCHLISTID", value)
                '
                Return dfi
            End Function
#End Region

        End Class
#End Region

#Region " Property RECORDTYPES "
        ''' <summary>
        ''' A public field, not a property. It stays Nothing until a load supplies the RECORDTYPES
        ''' field.
        ''' </summary>
        Public RECORDTYPES() As RECORDTYPES_DATAITEM
#End Region

        ''' <summary>
        ''' Ties each data instance to the same spec id used by
        ''' RecordTypesDefaultSearchEditForm.CreateLoadRequest.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return RecordTypesDefaultSearchEditForm.SpecId()
            End Get
        End Property

        ''' <summary>
        ''' Save output comes only from the private builder below. RECORDTYPES is the only field it
        ''' emits.
        ''' </summary>
        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Return Me.BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' Each successful read replaces the whole RECORDTYPES array with rows built fresh from the
        ''' item. Existing row objects are never updated in place.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Dim value As Object = Nothing
            Dim fieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            '
#Region " RECORDTYPES "
            value = Nothing
            fieldValue = Nothing
            ' If RECORDTYPES is missing, DBNull, or has no Items, the existing array is kept
            ' rather than cleared.
            If (dfi.TryGetValue("RECORDTYPES", fieldValue)) Then
                If Not (fieldValue) Is Nothing Then
                    ' fieldValue.Value can be Nothing or DBNull even when the field exists. Both
                    ' cases are filtered out below, before Items is touched.
                    value = fieldValue.Value
                    If (Not value Is Nothing AndAlso value IsNot System.DBNull.Value) Then
                        ' value is typed Object, so Items is resolved by late binding at run time.
                        value = value.Items
                        If Not (value Is Nothing) Then
                            Dim list As New System.Collections.Generic.List(Of RECORDTYPES_DATAITEM)
                            Dim innerDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                            ' Items must be enumerable for this loop. Rows are added in the order
                            ' the reply lists them.
                            For Each current As Object In value
                                ' Each entry must be a DataFormItem; anything else throws
                                ' InvalidCastException.
                                innerDfi = CType(current, Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                                Dim o As New RECORDTYPES_DATAITEM
                                ' Each row fills itself, so a row whose fields are absent keeps
                                ' Nothing for them.
                                o.SetValues(innerDfi)
                                list.Add(o)
                            Next
                            ' An empty Items collection yields an empty array, not Nothing. The
                            ' rows are new objects built from the reply.
                            value = list.ToArray()
                            ' DirectCast is needed because value is typed Object.
                            Me.RECORDTYPES = DirectCast(value, Catalog.WebApiClient.EditForms.TopLevel.RecordTypesDefaultSearchEditFormData.RECORDTYPES_DATAITEM())
                        End If
                    End If
                End If
            End If
#End Region
        End Sub
#Region " BuildDataFormItemForSave() "
        ''' <summary>
        ''' Example: RECORDTYPES has two rows whose DEFAULTSEARCHLISTID values are A and Nothing.
        ''' The output item's RECORDTYPES then holds two DataFormItems in that order. The first
        ''' carries A; the second was given Nothing for DEFAULTSEARCHLISTID.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim value As Object = Nothing
            '
#Region " RECORDTYPES "
            ' value is typed Object so it can hold either the row array or, later, the
            ' DataFormItem array built from it.
            value = Me.RECORDTYPES
            ' A Nothing array is passed on as Nothing.
            If Not (value Is Nothing OrElse value Is System.DBNull.Value) Then
                Dim list As New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)

                ' Rows keep their array order. A Nothing element throws NullReferenceException at
                ' the call below.
                For Each current As RECORDTYPES_DATAITEM In value
                    ' Every row's save item comes from its own builder, so ID and NAME are left
                    ' out of every element.
                    Dim innerDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = current.BuildDataFormItemForSave()
                    list.Add(innerDfi)
                Next
                ' The array of DataFormItems replaces the row array in value before it is stored.
                value = list.ToArray()
            End If
            ' Reached in both cases. Either the built array goes out, or Nothing goes out when
            ' RECORDTYPES was never loaded.
            dfi.SetValueIfNotNull("RECORDTYPES", value)
#End Region
            Return dfi
        End Function
#End Region
        ''' <summary>
        ''' Public entry to the same reading rules as SetValues. A missing or empty RECORDTYPES
        ''' field therefore leaves the current rows in place instead of clearing them.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

    End Class

End Namespace
