' Loads and saves a site hierarchy through a DorveTec data form with one collection field,
' SITEHIERARCHY, whose rows each hold an ID, a parent site ID, a name and a sequence number.
' SiteHierarchyEdit is the static entry point that builds the load request and fetches the typed
' SiteHierarchyEditData. On load, SetValues unpacks the collection one DataFormItem per row and
' hands each to the nested SITEHIERARCHY_DATAITEM's own SetValues. On save,
' BuildDataFormItemForSave does the reverse: it asks each row for its DataFormItem and stores the
' array under the same field name. Row order is kept in both directions.
Imports System
Imports System.Collections.Generic
Imports System.Linq

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace EditForms.TopLevel

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class SiteHierarchyEdit

        Private Shared ReadOnly _specId As System.Guid

        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' The request carries this form's identifier; callers may change it before passing it to
        ''' the two-argument LoadData.
        ''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Catalog.WebApiClient.EditForms.TopLevel.SiteHierarchyEditData
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            Return LoadData(provider, request)
        End Function

        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As Catalog.WebApiClient.EditForms.TopLevel.SiteHierarchyEditData
            Return DataFormServices.GetFormData(Of Catalog.WebApiClient.EditForms.TopLevel.SiteHierarchyEditData)(provider, request)
        End Function

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class SiteHierarchyEditData
        Inherits EditFormData

        Public Sub New()
            MyBase.New(Nothing)
        End Sub

#Region " Reply/Request Constructor "
        ''' <summary>
        ''' A non-null request is needed for its RecordID. With a Nothing reply, or no DataFormItem,
        ''' the SITEHIERARCHY array stays Nothing.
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
        Public Sub New(ByVal dfi As DataFormItem)
            If (Not (dfi) Is Nothing) Then
                SetValues(dfi)
            End If
        End Sub
#End Region
#Region " DataFormItemXml Constructor "
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub
#End Region

#Region " Property SITEHIERARCHY_DATAITEM "
        ''' <summary>
        ''' One row of the hierarchy collection. Its Friend SetValues and BuildDataFormItemForSave
        ''' are called by the outer class's methods of the same names.
        ''' </summary>
        Public NotInheritable Class SITEHIERARCHY_DATAITEM

            Public Property ID() As System.Nullable(Of System.Guid)

            Public Property PARENTSITEID() As System.Nullable(Of System.Guid)

            Public Property NAME() As String

            Public Property SEQUENCE() As System.Nullable(Of Integer)

#Region " SetValues(...)  "
            ''' <summary>
            ''' The three simple fields use TryGetValueForPropertyAssignment and are set only when
            ''' present. SEQUENCE is read by hand below so its value can be coerced to Integer.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim value As Object = Nothing
                Dim fieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                '
                ' ID
                Dim tempID As System.Guid = Nothing
                If dfi.TryGetValueForPropertyAssignment("ID", tempID) Then
                    Me.ID = tempID
                End If
                '
                ' PARENTSITEID
                Dim tempPARENTSITEID As System.Guid = Nothing
                If dfi.TryGetValueForPropertyAssignment("PARENTSITEID", tempPARENTSITEID) Then
                    Me.PARENTSITEID = tempPARENTSITEID
                End If
                '
                ' NAME
                Dim tempNAME As String = Nothing
                If dfi.TryGetValueForPropertyAssignment("NAME", tempNAME) Then
                    Me.NAME = tempNAME
                End If
                '
                ' SEQUENCE
                value = Nothing
                fieldValue = Nothing
                If (dfi.TryGetValue("SEQUENCE", fieldValue)) Then
                    If Not (fieldValue) Is Nothing Then
                        value = fieldValue.Value
                        ' Nothing and DBNull both mean no value and leave SEQUENCE unchanged.
                        If (Not value Is Nothing AndAlso value IsNot System.DBNull.Value) Then
                            ' PERFORM TYPE COERCION IF VALUE DOES NOT MATCH PROPERTY TYPE
                            If (TypeOf (value) Is String) Then
                                Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CType(value, String))
                            Else
                                Me.SEQUENCE = CType(value, Integer)
                            End If
                        End If
                    End If
                End If
            End Sub
#End Region
#Region " BuildDataFormItemForSave() "
            ''' <summary>
            ''' Mirrors SetValues: each non-null field of the row is written, and a Nothing field is
            ''' left out of the row's item.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim value As Object = Nothing
                '
                ' ID
                value = Me.ID
                dfi.SetValueIfNotNull("ID", value)
                '
                ' PARENTSITEID
                value = Me.PARENTSITEID
                dfi.SetValueIfNotNull("PARENTSITEID", value)
                '
                ' NAME
                value = Me.NAME
                dfi.SetValueIfNotNull("NAME", value)
                '
                ' SEQUENCE
                value = Me.SEQUENCE
                dfi.SetValueIfNotNull("SEQUENCE", value)
                '
                Return dfi
            End Function
#End Region

        End Class
#End Region

#Region " Property SITEHIERARCHY "
        ''' <summary>
        ''' This is a public array field rather than a property. Nothing here is distinct from an
        ''' empty array: it means no collection was loaded or set.
        ''' </summary>
        Public SITEHIERARCHY() As SITEHIERARCHY_DATAITEM
#End Region

        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return SiteHierarchyEdit.SpecId()
            End Get
        End Property

        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Return Me.BuildDataFormItemForSave()
        End Function

        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Dim value As Object = Nothing
            Dim fieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            '
#Region " SITEHIERARCHY "
            value = Nothing
            fieldValue = Nothing
            ' SITEHIERARCHY is left untouched when the field is missing, its value is Nothing or
            ' DBNull, or it has no Items.
            If (dfi.TryGetValue("SITEHIERARCHY", fieldValue)) Then
                If Not (fieldValue) Is Nothing Then
                    value = fieldValue.Value
                    If (Not value Is Nothing AndAlso value IsNot System.DBNull.Value) Then
                        ' Items is read late-bound on an Object, which relies on Option Strict
                        ' being off.
                        value = value.Items
                        If Not (value Is Nothing) Then
                            Dim list As New System.Collections.Generic.List(Of SITEHIERARCHY_DATAITEM)
                            Dim innerDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                            For Each current As Object In value
                                ' Each item must be a DataFormItem; anything else makes this cast
                                ' throw InvalidCastException.
                                innerDfi = CType(current, Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                                Dim o As New SITEHIERARCHY_DATAITEM
                                o.SetValues(innerDfi)
                                list.Add(o)
                            Next
                            ' An empty Items collection yields a zero-length array rather than
                            ' Nothing, and rows keep the order Items returned them in.
                            value = list.ToArray()
                            Me.SITEHIERARCHY = DirectCast(value, Catalog.WebApiClient.EditForms.TopLevel.SiteHierarchyEditData.SITEHIERARCHY_DATAITEM())
                        End If
                    End If
                End If
            End If
#End Region
        End Sub
#Region " BuildDataFormItemForSave() "
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim value As Object = Nothing
            '
#Region " SITEHIERARCHY "
            ' When the array is Nothing, value stays Nothing and SetValueIfNotNull leaves the
            ' field out of the item.
            value = Me.SITEHIERARCHY
            If Not (value Is Nothing OrElse value Is System.DBNull.Value) Then
                Dim list As New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)

                ' Rows are converted in array order through their own BuildDataFormItemForSave. A
                ' Nothing element throws NullReferenceException here, and an empty array reaches
                ' SetValueIfNotNull as an empty DataFormItem array.
                For Each current As SITEHIERARCHY_DATAITEM In value
                    Dim innerDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = current.BuildDataFormItemForSave()
                    list.Add(innerDfi)
                Next
                value = list.ToArray()
            End If
            dfi.SetValueIfNotNull("SITEHIERARCHY", value)
#End Region
            Return dfi
        End Function
#End Region
        ''' <summary>
        ''' This refill hook forwards to SetValues, which replaces SITEHIERARCHY wholesale when the
        ''' field is present and keeps it otherwise.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

    End Class

End Namespace
