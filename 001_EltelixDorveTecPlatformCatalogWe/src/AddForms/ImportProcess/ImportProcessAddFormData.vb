' Holds the values of an import-process add form and converts them to and from the platform's
' DataFormItem field dictionary. Values come in through the constructors or
' SetValuesFromDataFormItem, which all funnel into SetValues; that method copies each field only
' when it is present. Values go out through ToDataFormItem, which builds a fresh item. The column
' map is a two-level collection in which each COLUMNMAP_DATAITEM owns an array of
' COLLECTIONFIELDCOLUMNMAP_DATAITEM, and every level reads and writes itself with its own
' SetValues and BuildDataFormItemForSave, so the outer methods recurse into the rows. A second
' shared-only class builds load requests for a spec ID and fetches
' ImportProcessFromBatchTemplateAddFormData through the web service provider.
Option Explicit On

Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports System.Collections.Generic
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace AddForms.ImportProcess

#Region "Add Form Data Classes"
    ''' <summary>
    ''' The property initializers below give three booleans their defaults before any constructor
    ''' body runs. Loading can therefore only overwrite fields that the source item actually
    ''' carries; it never clears the rest.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ImportProcessAddFormData
        Inherits Global.Eltelix.DorveTec.WebAPI.AddFormData

        ''' <summary>
        ''' An empty instance keeps only the initializer defaults: SEARCHLISTUSEQUICKFIND and
        ''' ADDNEWCODETABLEENTRIES are False, TREATFIRSTROWASHEADER is True, and every other member
        ''' is Nothing.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Builds the instance from a service load reply. When the reply or its DataFormItem is
        ''' Nothing, the object keeps its default values instead of failing.
        ''' </summary>
        Friend Sub New(ByVal reply As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub

        ''' <summary>
        ''' Initializes a new instance of this type using the specified dataFormItem object's values. Values for
        ''' properties that are missing from the dataFormItem will not be set.
        ''' </summary>
        Public Sub New(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' SetValues returns at once on a Nothing item, so this constructor then yields the
            ' same defaults as the empty one.
            Me.SetValues(dfi)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of this type using the provided dataFormItem xml string. Values for
        ''' missing properties will not be set.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            ' Calls the String overload of SetValuesFromDataFormItem, which this class does not
            ' declare; the class only overrides the DataFormItem overload.
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        '''<summary>
        ''' Gets or sets the 'NAME' field.
        '''</summary>
        Public Property NAME() As String

        '''<summary>
        ''' Gets or sets the 'DESCRIPTION' field.
        '''</summary>
        Public Property DESCRIPTION() As String

        '''<summary>
        ''' Gets or sets the 'IMPORTFILECLIENT' field.
        '''</summary>
        Public Property IMPORTFILECLIENT() As String

        '''<summary>
        ''' Gets or sets the 'FILENAME' field.
        '''</summary>
        Public Property FILENAME() As String

        '''<summary>
        ''' Gets or sets the 'IMPORTFILESERVER' field.
        '''</summary>
        Public Property IMPORTFILESERVER() As String

        '''<summary>
        ''' Gets or sets the 'ORIGINALFILENAME' field.
        '''</summary>
        Public Property ORIGINALFILENAME() As String

        '''<summary>
        ''' Gets or sets the 'BATCHTEMPLATEID' field.
        '''</summary>
        Public Property BATCHTEMPLATEID() As Global.System.Nullable(Of Global.System.Guid)

        ''' <summary>
        ''' A public array field rather than a property. Nothing means no column map was loaded or
        ''' set, and SetValues replaces the whole array, never merging, when it finds a COLUMNMAP
        ''' value.
        ''' </summary>
        Public COLUMNMAP As COLUMNMAP_DATAITEM()

        '''<summary>
        ''' Gets or sets the 'DATEFORMAT' field.
        '''</summary>
        Public Property DATEFORMAT() As String

        '''<summary>
        ''' Gets or sets the 'FUZZYDATEFORMAT' field.
        '''</summary>
        Public Property FUZZYDATEFORMAT() As String

        '''<summary>
        ''' Gets or sets the 'MONTHDAYFORMAT' field.
        '''</summary>
        Public Property MONTHDAYFORMAT() As String

        '''<summary>
        ''' Gets or sets the 'CODETABLEUSEID' field.
        '''</summary>
        Public Property CODETABLEUSEID() As Global.System.Nullable(Of Global.System.Boolean)

        '''<summary>
        ''' Gets or sets the 'SIMPLEDATALISTUSEID' field.
        '''</summary>
        Public Property SIMPLEDATALISTUSEID() As Global.System.Nullable(Of Global.System.Boolean)

        '''<summary>
        ''' Gets or sets the 'USEDEFAULTVALUEWHENBLANK' field.
        '''</summary>
        Public Property USEDEFAULTVALUEWHENBLANK() As Global.System.Nullable(Of Global.System.Boolean)

        '''<summary>
        ''' Gets or sets the 'BATCHOWNERID' field.
        '''</summary>
        Public Property BATCHOWNERID() As Global.System.Nullable(Of Global.System.Guid)

        '''<summary>
        ''' Gets or sets the 'SEARCHLISTUSEQUICKFIND' field.
        '''</summary>
        Public Property SEARCHLISTUSEQUICKFIND() As Global.System.Nullable(Of Global.System.Boolean) = CType(False, Global.System.Nullable(Of Global.System.Boolean))

        '''<summary>
        ''' Gets or sets the 'ADDNEWCODETABLEENTRIES' field.
        '''</summary>
        Public Property ADDNEWCODETABLEENTRIES() As Global.System.Nullable(Of Global.System.Boolean) = CType(False, Global.System.Nullable(Of Global.System.Boolean))

        '''<summary>
        ''' Gets or sets the 'TREATFIRSTROWASHEADER' field.
        '''</summary>
        Public Property TREATFIRSTROWASHEADER() As Global.System.Nullable(Of Global.System.Boolean) = CType(True, Global.System.Nullable(Of Global.System.Boolean))

        '''<summary>
        ''' Gets or sets the 'SITEID' field.
        '''</summary>
        Public Property SITEID() As Global.System.Nullable(Of Global.System.Guid)

        '''<summary>
        ''' Gets or sets the 'SITEREQUIRED' field.
        '''</summary>
        Public Property SITEREQUIRED() As Global.System.Nullable(Of Global.System.Boolean)

        ''' <summary>
        ''' Returns the spec ID exposed by ImportProcessAddForm; this is the identifier this data
        ''' class reports through the AddFormData override.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return ImportProcessAddForm.SpecId
            End Get
        End Property

        ''' <summary>
        ''' Copies each named field from dfi onto the matching property, one field at a time. A
        ''' missing field (the try call returns False) leaves the property as it was, so defaults
        ''' and earlier values survive. Example: an item holding only NAME sets NAME and leaves
        ''' TREATFIRSTROWASHEADER True.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' A Nothing item is treated as carrying no values rather than as an error.
            If dfi Is Nothing Then
                Return
            End If

            Dim boolValue As Boolean
            Dim dateValue As System.Nullable(Of DateTime)
            Dim guidValue As System.Guid
            Dim stringValue As String
            Dim o As Object = Nothing
            Dim df As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing

            ' Each scalar is read with TryGetValueForPropertyAssignment into a typed local that is
            ' reset first, so only a successful lookup reaches the property.
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("NAME", stringValue) Then
                Me.NAME = stringValue
            End If

            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", stringValue) Then
                Me.DESCRIPTION = stringValue
            End If

            o = Nothing
            df = Nothing
            ' Read through the raw field value instead of the typed helper. An absent field, a
            ' Nothing entry or a DBNull value all leave IMPORTFILECLIENT unchanged; any other
            ' value is converted with CType to String.
            If dfi.TryGetValue("IMPORTFILECLIENT", df) Then
                If df IsNot Nothing Then
                    o = df.Value
                    If o IsNot Nothing AndAlso Not o Is DBNull.Value Then
                        If o.GetType Is GetType(System.String) Then
                            Me.IMPORTFILECLIENT = CType(o, String)
                        Else
                            Me.IMPORTFILECLIENT = CType(o, String)
                        End If
                    End If
                End If
            End If

            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("FILENAME", stringValue) Then
                Me.FILENAME = stringValue
            End If

            o = Nothing
            df = Nothing
            ' Uses the same raw-value path as IMPORTFILECLIENT, so absent, Nothing and DBNull
            ' values follow the same rules.
            If dfi.TryGetValue("IMPORTFILESERVER", df) Then
                If df IsNot Nothing Then
                    o = df.Value
                    If o IsNot Nothing AndAlso Not o Is DBNull.Value Then
                        If o.GetType Is GetType(System.String) Then
                            Me.IMPORTFILESERVER = CType(o, String)
                        Else
                            Me.IMPORTFILESERVER = CType(o, String)
                        End If
                    End If
                End If
            End If

            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ORIGINALFILENAME", stringValue) Then
                Me.ORIGINALFILENAME = stringValue
            End If

            ' Guid and boolean fields arrive in non-nullable locals. Assigning them wraps the
            ' value in the Nullable property, so a found field always yields HasValue True.
            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("BATCHTEMPLATEID", guidValue) Then
                Me.BATCHTEMPLATEID = guidValue
            End If


            o = Nothing
            df = Nothing
            ' The column map is a collection field: its value exposes Items, whose entries are
            ' DataFormItem rows that are each turned into a COLUMNMAP_DATAITEM.
            If dfi.TryGetValue("COLUMNMAP", df) Then
                If df IsNot Nothing Then
                    o = df.Value
                    If o IsNot Nothing AndAlso Not o Is DBNull.Value Then
                        ' Because o is typed Object, Items is bound late at run time; the result
                        ' is then walked as IEnumerable.
                        o = o.Items()
                        If o IsNot Nothing Then
                            ' Rows are gathered in a list and then converted to an array, so
                            ' COLUMNMAP is replaced in one assignment with the rows in source
                            ' order. Three source rows give a three-element array, and zero rows
                            ' give an empty array rather than Nothing.
                            Dim l_column_map As New List(Of COLUMNMAP_DATAITEM)
                            For Each dfi_item As XmlTypes.DataForms.DataFormItem In CType(o, IEnumerable)
                                Dim p As New COLUMNMAP_DATAITEM
                                ' Each row fills itself, including its own nested collection,
                                ' through COLUMNMAP_DATAITEM.SetValues.
                                p.SetValues(dfi_item)
                                l_column_map.Add(p)
                            Next
                            o = l_column_map.ToArray()
                            Me.COLUMNMAP = CType(o, COLUMNMAP_DATAITEM())
                        End If
                    End If
                End If
            End If

            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("DATEFORMAT", stringValue) Then
                Me.DATEFORMAT = stringValue
            End If

            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("FUZZYDATEFORMAT", stringValue) Then
                Me.FUZZYDATEFORMAT = stringValue
            End If

            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("MONTHDAYFORMAT", stringValue) Then
                Me.MONTHDAYFORMAT = stringValue
            End If

            ' In VB, setting a Boolean to Nothing makes it False. This only sets the local's
            ' starting value, because the property is assigned only when the lookup succeeds.
            boolValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("CODETABLEUSEID", boolValue) Then
                Me.CODETABLEUSEID = boolValue
            End If

            boolValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("SIMPLEDATALISTUSEID", boolValue) Then
                Me.SIMPLEDATALISTUSEID = boolValue
            End If

            boolValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("USEDEFAULTVALUEWHENBLANK", boolValue) Then
                Me.USEDEFAULTVALUEWHENBLANK = boolValue
            End If

            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("BATCHOWNERID", guidValue) Then
                Me.BATCHOWNERID = guidValue
            End If

            boolValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("SEARCHLISTUSEQUICKFIND", boolValue) Then
                Me.SEARCHLISTUSEQUICKFIND = boolValue
            End If

            boolValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDNEWCODETABLEENTRIES", boolValue) Then
                Me.ADDNEWCODETABLEENTRIES = boolValue
            End If

            boolValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("TREATFIRSTROWASHEADER", boolValue) Then
                Me.TREATFIRSTROWASHEADER = boolValue
            End If

            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SITEID", guidValue) Then
                Me.SITEID = guidValue
            End If

            boolValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("SITEREQUIRED", boolValue) Then
                Me.SITEREQUIRED = boolValue
            End If
        End Sub


        ''' <summary>
        ''' Builds a new DataFormItem from the current properties, in the same field order that
        ''' SetValues reads them. It does not change this instance, and each call returns a fresh
        ''' item.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim o As Object = Nothing

            Dim dfi As New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

            ' Each property is boxed into o before SetValueIfNotNull. A Nullable property without
            ' a value boxes to Nothing, so unset guid and boolean fields reach the call as
            ' Nothing.
            o = Me.NAME
            dfi.SetValueIfNotNull("NAME", o)

            o = Me.DESCRIPTION
            dfi.SetValueIfNotNull("DESCRIPTION", o)

            o = Me.IMPORTFILECLIENT
            dfi.SetValueIfNotNull("IMPORTFILECLIENT", o)

            o = Me.FILENAME
            dfi.SetValueIfNotNull("FILENAME", o)

            o = Me.IMPORTFILESERVER
            dfi.SetValueIfNotNull("IMPORTFILESERVER", o)

            o = Me.ORIGINALFILENAME
            dfi.SetValueIfNotNull("ORIGINALFILENAME", o)

            o = Me.BATCHTEMPLATEID
            dfi.SetValueIfNotNull("BATCHTEMPLATEID", o)

            ' The typed row array is converted to an array of DataFormItem, each built by the
            ' row's own BuildDataFormItemForSave, so nested collections are written too. When
            ' COLUMNMAP is Nothing, o stays Nothing and is passed on unchanged.
            o = Me.COLUMNMAP
            If o IsNot Nothing AndAlso Not o Is DBNull.Value Then
                Dim items_column_map As New List(Of Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                For Each col_map_item As COLUMNMAP_DATAITEM In CType(o, System.Collections.IEnumerable)
                    Dim col_map_dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = col_map_item.BuildDataFormItemForSave()
                    items_column_map.Add(col_map_dfi)
                Next
                o = items_column_map.ToArray()
            End If
            ' Placed after the branch so the call receives either the converted array or the
            ' Nothing taken from the field.
            dfi.SetValueIfNotNull("COLUMNMAP", o)

            o = Me.DATEFORMAT
            dfi.SetValueIfNotNull("DATEFORMAT", o)

            o = Me.FUZZYDATEFORMAT
            dfi.SetValueIfNotNull("FUZZYDATEFORMAT", o)

            o = Me.MONTHDAYFORMAT
            dfi.SetValueIfNotNull("MONTHDAYFORMAT", o)

            o = Me.CODETABLEUSEID
            dfi.SetValueIfNotNull("CODETABLEUSEID", o)

            o = Me.SIMPLEDATALISTUSEID
            dfi.SetValueIfNotNull("SIMPLEDATALISTUSEID", o)

            o = Me.USEDEFAULTVALUEWHENBLANK
            dfi.SetValueIfNotNull("USEDEFAULTVALUEWHENBLANK", o)

            o = Me.BATCHOWNERID
            dfi.SetValueIfNotNull("BATCHOWNERID", o)

            o = Me.SEARCHLISTUSEQUICKFIND
            dfi.SetValueIfNotNull("SEARCHLISTUSEQUICKFIND", o)

            o = Me.ADDNEWCODETABLEENTRIES
            dfi.SetValueIfNotNull("ADDNEWCODETABLEENTRIES", o)

            o = Me.TREATFIRSTROWASHEADER
            dfi.SetValueIfNotNull("TREATFIRSTROWASHEADER", o)

            o = Me.SITEID
            dfi.SetValueIfNotNull("SITEID", o)

            o = Me.SITEREQUIRED
            dfi.SetValueIfNotNull("SITEREQUIRED", o)

            Return dfi
        End Function

        ''' <summary>
        ''' Public entry point for saving; it delegates to the private builder, so the item always
        ''' reflects the properties at the moment of the call.
        ''' </summary>
        Public Overrides Function ToDataFormItem() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Return BuildDataFormItemForSave()
        End Function


        ''' <summary>
        ''' Reloads values into an existing instance. Fields absent from dataFormItem keep their
        ''' current values instead of being cleared.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            SetValues(dataFormItem)
        End Sub


#Region "Types"
        ''' <summary>
        ''' One row of the column map, pairing an import-file column with a batch-template column
        ''' and carrying its own array of collection-field mappings. It reads and writes itself the
        ''' same way as the outer class.
        ''' </summary>
        Public NotInheritable Class COLUMNMAP_DATAITEM

            '''<summary>
            ''' Gets or sets the 'IMPORTFILECOLUMN' field.
            '''</summary>
            Public Property IMPORTFILECOLUMN() As String

            '''<summary>
            ''' Gets or sets the 'BATCHTEMPLATECOLUMN' field.
            '''</summary>
            Public Property BATCHTEMPLATECOLUMN() As String

            ''' <summary>
            ''' Stays Nothing until SetValues finds the field; like COLUMNMAP, it is replaced as a
            ''' whole array.
            ''' </summary>
            Public COLLECTIONFIELDCOLUMNMAP As COLLECTIONFIELDCOLUMNMAP_DATAITEM()

            ''' <summary>
            ''' Expects dfi to be an actual row, as handed over by the outer SetValues loop. Fields
            ''' missing from the row leave the matching properties unchanged.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim o As Object = Nothing
                Dim df As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing

                Dim stringValue As String

                stringValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("IMPORTFILECOLUMN", stringValue) Then
                    Me.IMPORTFILECOLUMN = stringValue
                End If

                stringValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("BATCHTEMPLATECOLUMN", stringValue) Then
                    Me.BATCHTEMPLATECOLUMN = stringValue
                End If


                o = Nothing
                df = Nothing
                ' Follows the same collection pattern as COLUMNMAP one level up: Items is bound
                ' late, each entry becomes a COLLECTIONFIELDCOLUMNMAP_DATAITEM, and the list
                ' becomes the new array in source order.
                If dfi.TryGetValue("COLLECTIONFIELDCOLUMNMAP", df) Then
                    If df IsNot Nothing Then
                        o = df.Value
                        If o IsNot Nothing AndAlso Not o Is DBNull.Value Then
                            o = o.Items()
                            If o IsNot Nothing Then
                                Dim l_column_map As New List(Of COLLECTIONFIELDCOLUMNMAP_DATAITEM)
                                For Each dfi_item As XmlTypes.DataForms.DataFormItem In CType(o, IEnumerable)
                                    Dim p As New COLLECTIONFIELDCOLUMNMAP_DATAITEM
                                    p.SetValues(dfi_item)
                                    l_column_map.Add(p)
                                Next
                                o = l_column_map.ToArray()
                                Me.COLLECTIONFIELDCOLUMNMAP = CType(o, COLLECTIONFIELDCOLUMNMAP_DATAITEM())
                            End If
                        End If
                    End If
                End If
            End Sub

            ''' <summary>
            ''' Friend so the outer builder can call it for each row. It writes the same field names
            ''' that SetValues reads, so a row that is loaded and saved again keeps its shape.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim o As Object = Nothing

                Dim dfi As New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

                o = Me.IMPORTFILECOLUMN
                dfi.SetValueIfNotNull("IMPORTFILECOLUMN", o)

                o = Me.BATCHTEMPLATECOLUMN
                dfi.SetValueIfNotNull("BATCHTEMPLATECOLUMN", o)

                o = Me.COLLECTIONFIELDCOLUMNMAP
                ' When the nested array is Nothing, o stays Nothing; otherwise each mapping is
                ' converted to its own DataFormItem.
                If o IsNot Nothing AndAlso Not o Is DBNull.Value Then
                    Dim items_column_map As New List(Of Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                    For Each col_map_item As COLLECTIONFIELDCOLUMNMAP_DATAITEM In CType(o, System.Collections.IEnumerable)
                        Dim col_map_dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = col_map_item.BuildDataFormItemForSave()
                        items_column_map.Add(col_map_dfi)
                    Next
                    o = items_column_map.ToArray()
                End If
                dfi.SetValueIfNotNull("COLLECTIONFIELDCOLUMNMAP", o)

                Return dfi
            End Function


#Region "Types"
            ''' <summary>
            ''' Leaf of the mapping tree: it pairs two column names with an optional integer INDEX
            ''' and holds no further collections.
            ''' </summary>
            Public NotInheritable Class COLLECTIONFIELDCOLUMNMAP_DATAITEM

                '''<summary>
                ''' Gets or sets the 'IMPORTFILECOLUMN' field.
                '''</summary>
                Public Property IMPORTFILECOLUMN() As String

                '''<summary>
                ''' Gets or sets the 'BATCHTEMPLATECOLUMN' field.
                '''</summary>
                Public Property BATCHTEMPLATECOLUMN() As String

                '''<summary>
                ''' Gets or sets the 'INDEX' field.
                '''</summary>
                Public Property INDEX() As Global.System.Nullable(Of Global.System.Int32)

                ''' <summary>
                ''' Reads the two column names through the typed helper and INDEX through the raw
                ''' field value.
                ''' </summary>
                Friend Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                    Dim o As Object = Nothing
                    Dim df As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing

                    Dim stringValue As String

                    stringValue = Nothing
                    If dfi.TryGetValueForPropertyAssignment("IMPORTFILECOLUMN", stringValue) Then
                        Me.IMPORTFILECOLUMN = stringValue
                    End If

                    stringValue = Nothing
                    If dfi.TryGetValueForPropertyAssignment("BATCHTEMPLATECOLUMN", stringValue) Then
                        Me.BATCHTEMPLATECOLUMN = stringValue
                    End If


                    o = Nothing
                    df = Nothing
                    ' INDEX accepts two shapes: a String is passed to
                    ' DataListUtility.DataListStringValueToInt, and any other value is converted
                    ' with CType to Nullable(Of Int32). Example: the text "2" goes through the
                    ' utility, while a boxed Integer 2 is converted directly. Absent, Nothing or
                    ' DBNull values leave INDEX unchanged.
                    If dfi.TryGetValue("INDEX", df) Then
                        If df IsNot Nothing Then
                            o = df.Value
                            If o IsNot Nothing AndAlso Not o Is DBNull.Value Then
                                If o.GetType Is GetType(System.String) Then
                                    Me.INDEX = Eltelix.DorveTec.DataListUtility.DataListStringValueToInt(CType(o, String))
                                Else
                                    Me.INDEX = CType(o, System.Nullable(Of System.Int32))
                                End If
                            End If
                        End If
                    End If
                End Sub

                ''' <summary>
                ''' Writes the three fields back; an INDEX without a value boxes to Nothing before
                ''' it reaches SetValueIfNotNull.
                ''' </summary>
                Friend Function BuildDataFormItemForSave() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                    Dim o As Object = Nothing

                    Dim dfi As New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

                    o = Me.IMPORTFILECOLUMN
                    dfi.SetValueIfNotNull("IMPORTFILECOLUMN", o)

                    o = Me.BATCHTEMPLATECOLUMN
                    dfi.SetValueIfNotNull("BATCHTEMPLATECOLUMN", o)

                    o = Me.INDEX
                    dfi.SetValueIfNotNull("INDEX", o)

                    Return dfi
                End Function


            End Class
#End Region

        End Class
#End Region

    End Class
#End Region

    ''' <summary>
    ''' The private constructor means this class is used only through its shared members, which
    ''' build load requests for a spec ID and fetch ImportProcessFromBatchTemplateAddFormData from
    ''' the web service.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ImportProcessFromBatchTemplateAddForm
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Shared read-only field that SpecId returns and that is passed to
        ''' CreateDataFormLoadRequest, so every request from this class targets the same form spec.
        ''' </summary>
        Shared ReadOnly _specId As Global.System.Guid

        Public Shared ReadOnly Property SpecId() As Global.System.Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Builds a bare load request for this spec ID; callers can set further fields, such as the
        ''' context record, before sending it.
        ''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return Global.Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Order matters here: the request is created, ContextRecordID is set, and only then is the
        ''' request sent, so the load runs against that record.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As ImportProcessFromBatchTemplateAddFormData
            Dim request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            request.ContextRecordID = contextRecordId
            Return LoadData(provider, request)
        End Function

        ''' <summary>
        ''' Sends the request through DataFormServices.GetFormData and returns the typed data
        ''' object. Use this overload when the request needs more settings than a context record.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As ImportProcessFromBatchTemplateAddFormData
            Return Global.Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of ImportProcessFromBatchTemplateAddFormData)(provider, request)
        End Function

    End Class
End Namespace
