' Holds a context link form's values, including two repeating collections, and converts them to
' and from a DataFormItem. Each collection has its own nested item class with its own SetValues
' and BuildDataFormItemForSave, and the outer SetValues builds an item for each nested
' DataFormItem it finds. Scalar fields use TryGetValueForPropertyAssignment, while the collections
' are read through TryGetValue and then late-bound access to the value's Items. That access
' compiles only because this file does not turn Option Strict on. Saving writes only
' CONTEXTLINKXML.
#Region " Option Statements "
Option Explicit On
#End Region

#Region " Auto Generated Code "
Namespace EditForms.ContextLink

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ContextLinkEditFormData
        Inherits Eltelix.DorveTec.WebAPI.EditFormData

        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return ContextLinkEditForm.SpecId
            End Get
        End Property

#Region " Data Item Definitions "

        ''' <summary>
        ''' One row of the PAGEEXPRESSIONDATAFORMS collection, with a single nullable Guid that is
        ''' filled from the row's own DataFormItem.
        ''' </summary>
        Public NotInheritable Class PAGEEXPRESSIONDATAFORMS_DATAITEM

            Friend Sub SetValues(ByVal dfi As DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim o As Object = Nothing
                Dim dff As DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing

                Dim oDATAFORMINSTANCEID as System.Guid = System.Guid.Empty


                oDATAFORMINSTANCEID = System.Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("DATAFORMINSTANCEID", oDATAFORMINSTANCEID) Then
                    Me.DATAFORMINSTANCEID = oDATAFORMINSTANCEID
                End If

            End Sub

            ''' <summary>
            ''' Returns an empty item, because no field of this row is written back.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim dfi As New DorveTec.XmlTypes.DataForms.DataFormItem()

                Dim v As Object = Nothing

                Return dfi
            End Function

#Region " Property "

            Private _DATAFORMINSTANCEID As System.Nullable(Of System.Guid)

#End Region
#Region " Properties "

            Public Property DATAFORMINSTANCEID() As System.Nullable(Of System.Guid)
                Get
                    Return _DATAFORMINSTANCEID
                End Get
                Set(Value As System.Nullable(Of System.Guid))
                    _DATAFORMINSTANCEID = Value
                End Set
            End Property

#End Region

        End Class

        ''' <summary>
        ''' One row of the TRANSLATIONS collection, holding a key string and a description string.
        ''' </summary>
        Public NotInheritable Class TRANSLATIONS_DATAITEM

            Friend Sub SetValues(ByVal dfi As DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim o As Object = Nothing
                Dim dff As DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing

                Dim oKEYVALUE as String = Nothing
                Dim oDESCRIPTION as String = Nothing


                oKEYVALUE = Nothing
                If dfi.TryGetValueForPropertyAssignment("KEYVALUE", oKEYVALUE) Then
                    Me.KEYVALUE = oKEYVALUE
                End If
                oDESCRIPTION = Nothing
                If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", oDESCRIPTION) Then
                    Me.DESCRIPTION = oDESCRIPTION
                End If

            End Sub

            ''' <summary>
            ''' A row whose KEYVALUE or DESCRIPTION is Nothing has that field left out of the built
            ''' item.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim dfi As New DorveTec.XmlTypes.DataForms.DataFormItem()

                Dim v As Object = Nothing
                v = Me.KEYVALUE
                dfi.SetValueIfNotNull("KEYVALUE", v)
                v = Me.DESCRIPTION
                dfi.SetValueIfNotNull("DESCRIPTION", v)

                Return dfi
            End Function

#Region " Property "

            Private _KEYVALUE As String
            Private _DESCRIPTION As String

#End Region
#Region " Properties "

            Public Property KEYVALUE() As String
                Get
                    Return _KEYVALUE
                End Get
                Set(Value As String)
                    _KEYVALUE = Value
                End Set
            End Property

            Public Property DESCRIPTION() As String
                Get
                    Return _DESCRIPTION
                End Get
                Set(Value As String)
                    _DESCRIPTION = Value
                End Set
            End Property

#End Region

        End Class

#End Region

#Region " Constructors "

        Public Sub New()
            MyBase.new(CType(Nothing, String))
        End Sub

        ''' <summary>
        ''' As in the other data classes, request is dereferenced at once, so it must not be
        ''' Nothing, and a missing reply leaves everything at its defaults.
        ''' </summary>
        Friend Sub New(ByVal reply As DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, _
            ByVal request As DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            MyBase.New(request.RecordID)

            If reply IsNot Nothing Then
                If Not reply.DataFormItem Is Nothing Then
                    Me.SetValues(reply.DataFormItem)
                End If
            End If

        End Sub

        Public Sub New(ByVal dfi As DorveTec.XmlTypes.DataForms.DataFormItem)
            If dfi IsNot Nothing Then
                Me.SetValues(dfi)
            End If
        End Sub

        ''' <summary>
        ''' Resolves to an inherited overload that takes the XML text, because this class's override
        ''' takes a DataFormItem.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

#End Region

        Private _PAGECONTEXTRECORDTYPEID As System.Nullable(Of System.Guid)
        Private _PAGEEXPRESSIONDATAFORMID as System.Nullable(Of System.Guid)
        ''' <summary>
        ''' Public array fields, not properties: they stay Nothing until SetValues finds matching
        ''' data, so callers must check for Nothing before they enumerate.
        ''' </summary>
        Public PAGEEXPRESSIONDATAFORMS as PAGEEXPRESSIONDATAFORMS_DATAITEM()
        Private _PAGERESOURCEFILE as String
        Private _CONTEXTLINKXML as String
        ''' <summary>
        ''' Filled the same way as PAGEEXPRESSIONDATAFORMS, and it is also left Nothing when absent.
        ''' </summary>
        Public TRANSLATIONS as TRANSLATIONS_DATAITEM()


#Region " Properties "

        Public Property PAGECONTEXTRECORDTYPEID() As System.Nullable(Of System.Guid)
            Get
                Return _PAGECONTEXTRECORDTYPEID
            End Get
            Set(Value As System.Nullable(Of System.Guid))
                _PAGECONTEXTRECORDTYPEID = Value
            End Set
        End Property

        Public Property PAGEEXPRESSIONDATAFORMID() As System.Nullable(Of System.Guid)
            Get
                Return _PAGEEXPRESSIONDATAFORMID
            End Get
            Set(Value As System.Nullable(Of System.Guid))
                _PAGEEXPRESSIONDATAFORMID = Value
            End Set
        End Property

        Public Property PAGERESOURCEFILE() As String
            Get
                Return _PAGERESOURCEFILE
            End Get
            Set(Value As String)
                _PAGERESOURCEFILE = Value
            End Set
        End Property

        Public Property CONTEXTLINKXML() As String
            Get
                Return _CONTEXTLINKXML
            End Get
            Set(Value As String)
                _CONTEXTLINKXML = Value
            End Set
        End Property



#End Region

        Public Overrides Function ToDataFormItem() As DorveTec.XmlTypes.DataForms.DataFormItem
            ' Prepare a DataFormItem for saving
            Return BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' Scalar fields are assigned only on a successful lookup. The two collections are replaced
        ''' as a whole and only when the field, its value and its Items are all present.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DorveTec.XmlTypes.DataForms.DataFormItem)
            Dim o As Object = Nothing
            Dim dff As DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing

            Dim oPAGECONTEXTRECORDTYPEID as System.Guid = System.Guid.Empty
            Dim oPAGEEXPRESSIONDATAFORMID as System.Guid = System.Guid.Empty
            Dim oPAGERESOURCEFILE as String = Nothing
            Dim oCONTEXTLINKXML as String = Nothing

            oPAGECONTEXTRECORDTYPEID = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PAGECONTEXTRECORDTYPEID", oPAGECONTEXTRECORDTYPEID) Then
                Me.PAGECONTEXTRECORDTYPEID = oPAGECONTEXTRECORDTYPEID
            End If
            oPAGEEXPRESSIONDATAFORMID = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PAGEEXPRESSIONDATAFORMID", oPAGEEXPRESSIONDATAFORMID) Then
                Me.PAGEEXPRESSIONDATAFORMID = oPAGEEXPRESSIONDATAFORMID
            End If

            ' PAGEEXPRESSIONDATAFORMS
            o = Nothing
            dff = Nothing
            ' Guards are nested in order: the field must exist, dff must be non-null, and its
            ' Value must be neither Nothing nor DBNull. Failing any of them leaves the array as it
            ' was.
            If dfi.TryGetValue("PAGEEXPRESSIONDATAFORMS", dff) Then
                If dff IsNot Nothing Then
                    o = dff.Value
                    If o IsNot Nothing AndAlso o IsNot System.DBNull.Value Then
                        ' Late-bound member lookup on Object resolves Items at run time, so a
                        ' value type without Items throws MissingMemberException here instead of
                        ' failing at compile time.
                        o = o.Items
                        If o IsNot Nothing Then
                            Dim datas As New System.Collections.Generic.List(Of PAGEEXPRESSIONDATAFORMS_DATAITEM)
                            ' Each element is cast to DataFormItem while the loop runs, and an
                            ' element of another type throws InvalidCastException partway through,
                            ' before the array is assigned.
                            For Each dfiItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In o
                                Dim itm As New PAGEEXPRESSIONDATAFORMS_DATAITEM()
                                itm.SetValues(dfiItem)
                                datas.Add(itm)
                            Next
                            o = datas.ToArray()
                            ' An Items collection with no elements gives an empty array, not
                            ' Nothing, so zero rows and a missing field can be told apart.
                            Me.PAGEEXPRESSIONDATAFORMS = CType(o, PAGEEXPRESSIONDATAFORMS_DATAITEM())
                        End If
                    End If
                End If
            End If
            oPAGERESOURCEFILE = Nothing
            If dfi.TryGetValueForPropertyAssignment("PAGERESOURCEFILE", oPAGERESOURCEFILE) Then
                Me.PAGERESOURCEFILE = oPAGERESOURCEFILE
            End If
            oCONTEXTLINKXML = Nothing
            If dfi.TryGetValueForPropertyAssignment("CONTEXTLINKXML", oCONTEXTLINKXML) Then
                Me.CONTEXTLINKXML = oCONTEXTLINKXML
            End If

            ' TRANSLATIONS
            o = Nothing
            dff = Nothing
            ' Same guarded, late-bound pattern as above, this time producing TRANSLATIONS_DATAITEM
            ' rows.
            If dfi.TryGetValue("TRANSLATIONS", dff) Then
                If dff IsNot Nothing Then
                    o = dff.Value
                    If o IsNot Nothing AndAlso o IsNot System.DBNull.Value Then
                        o = o.Items
                        If o IsNot Nothing Then
                            Dim datas As New System.Collections.Generic.List(Of TRANSLATIONS_DATAITEM)
                            For Each dfiItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In o
                                Dim itm As New TRANSLATIONS_DATAITEM()
                                itm.SetValues(dfiItem)
                                datas.Add(itm)
                            Next
                            o = datas.ToArray()
                            Me.TRANSLATIONS = CType(o, TRANSLATIONS_DATAITEM())
                        End If
                    End If
                End If
            End If

        End Sub

        ''' <summary>
        ''' Only CONTEXTLINKXML is written; the record type, the expression form ID, the resource
        ''' file and both collections are read on load but are not included in the saved item.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim dfi As New DorveTec.XmlTypes.DataForms.DataFormItem()

            Dim v As Object = Nothing
            v = Me.CONTEXTLINKXML
            dfi.SetValueIfNotNull("CONTEXTLINKXML", v)

            Return dfi
        End Function

        ''' <summary>
        ''' Sends the typed-item path to SetValues, which fills the nested collections too.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            SetValues(dataFormItem)
        End Sub

    End Class
End Namespace
#End Region
