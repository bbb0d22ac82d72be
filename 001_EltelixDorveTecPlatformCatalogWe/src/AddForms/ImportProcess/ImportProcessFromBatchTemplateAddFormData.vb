' Holds the field values of the add form that starts an import process from a batch template, and
' converts them to and from a DataFormItem. SetValues reads each known key from an incoming item
' and changes a property only when its key is found, so the initialised defaults survive when a
' key is absent. BuildDataFormItemForSave writes the properties back under the same keys, and
' ToDataFormItem exposes it. The column map is a two-level collection: each COLUMNMAP_DATAITEM
' carries its own COLLECTIONFIELDCOLUMNMAP array, and nested SetValues and
' BuildDataFormItemForSave methods read and write both levels the same way the outer ones do.
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.UI
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.ImportProcess


    ''' <summary>
    ''' Sealed data holder tied to ImportProcessFromBatchTemplateAddForm through DataFormInstanceID,
    ''' so the base AddFormData can tell which form spec these values belong to.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ImportProcessFromBatchTemplateAddFormData
        Inherits Eltelix.DorveTec.WebAPI.AddFormData

        ''' <summary>
        ''' Leaves every property at its initial value, including the three Boolean defaults
        ''' declared at the end of the class.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Used when a load reply arrives; the request argument is not read. A reply without a
        ''' DataFormItem yields an object with only the initial values.
        ''' </summary>
        Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
            MyBase.New()
            If Not (reply Is Nothing OrElse reply.DataFormItem Is Nothing) Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub

        ''' <summary>
        ''' SetValues returns at once on Nothing, so a Nothing item gives the same result as the
        ''' parameterless constructor.
        ''' </summary>
        Public Sub New(ByVal dfi As DataFormItem)
            MyBase.New()
            Me.SetValues(dfi)
        End Sub

        ''' <summary>
        ''' Hands the raw item text to the base class overload rather than to this class's SetValues
        ''' directly.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New()
            MyBase.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        ''' <summary>
        ''' Returns the spec ID of the matching form class, so every instance reports the same form
        ''' identity.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID As Guid
            Get
                Return ImportProcessFromBatchTemplateAddForm.SpecId
            End Get
        End Property

        ''' <summary>
        ''' Builds a fresh DataFormItem on each call, so later changes to this object do not alter
        ''' an item already returned.
        ''' </summary>
        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Return Me.BuildDataFormItemForSave()
        End Function

        Public Property NAME As String

        Public Property DESCRIPTION As String

        Public Property IMPORTFILECLIENT As String

        Public Property FILENAME As String

        Public Property IMPORTFILESERVER As String

        Public Property ORIGINALFILENAME As String

        ''' <summary>
        ''' Stays Nothing unless the incoming item holds a value that
        ''' TryGetValueForPropertyAssignment accepts as a Guid.
        ''' </summary>
        Public Property BATCHTEMPLATEID As System.Nullable(Of Guid)

        ''' <summary>
        ''' One row of the column map, pairing an import file column with a batch template column,
        ''' plus its own nested collection of mappings.
        ''' </summary>
        Public NotInheritable Class COLUMNMAP_DATAITEM

            ''' <summary>
            ''' Expects a non-Nothing item, because it calls dfi members without checking; the outer
            ''' SetValues only passes items taken from the collection field.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As DataFormItem)
                Dim value As Object = Nothing

                Dim dff As DataFormFieldValue = Nothing
                Dim s As String = Nothing

                s = Nothing
                If dfi.TryGetValueForPropertyAssignment("IMPORTFILECOLUMN", s) Then
                    Me.IMPORTFILECOLUMN = s
                End If

                s = Nothing
                If dfi.TryGetValueForPropertyAssignment("BATCHTEMPLATECOLUMN", s) Then
                    Me.BATCHTEMPLATECOLUMN = s
                End If


                value = Nothing
                dff = Nothing
                ' Collection fields are read through the raw field value rather than
                ' TryGetValueForPropertyAssignment, because the value holds an item list that must
                ' be turned into typed rows.
                If dfi.TryGetValue("COLLECTIONFIELDCOLUMNMAP", dff) Then
                    If dff IsNot Nothing Then
                        value = dff.Value

                        If value IsNot Nothing AndAlso value IsNot System.DBNull.Value Then
                            'Note: this works for both dataform JSON and DataFormItem
                            value = value.Items
                            If value IsNot Nothing Then
                                Dim list As New List(Of COLLECTIONFIELDCOLUMNMAP_DATAITEM)
                                For Each innerDFI As DataFormItem In value
                                    Dim item As New COLLECTIONFIELDCOLUMNMAP_DATAITEM
                                    item.SetValues(innerDFI)
                                    list.Add(item)
                                Next
                                ' Replaces the whole array instead of merging, so rows from an
                                ' earlier load are dropped when the key is present again.
                                value = list.ToArray()
                                Me.COLLECTIONFIELDCOLUMNMAP = value
                            End If
                        End If
                    End If
                End If
            End Sub
            ''' <summary>
            ''' Mirrors SetValues: the same three keys are written, so an item built here can be
            ''' read back by SetValues into an equal row.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As DataFormItem
                Dim value As Object = Nothing

                Dim dfi As New DataFormItem
                value = Me.IMPORTFILECOLUMN
                dfi.SetValueIfNotNull("IMPORTFILECOLUMN", value)
                value = Me.BATCHTEMPLATECOLUMN
                dfi.SetValueIfNotNull("BATCHTEMPLATECOLUMN", value)

                value = Me.COLLECTIONFIELDCOLUMNMAP
                ' When the map is Nothing, value stays Nothing and is passed on as is. Otherwise
                ' each row is converted to its own new DataFormItem.
                If value IsNot Nothing AndAlso value IsNot System.DBNull.Value Then
                    'do special work so array copy won't reference original array.
                    Dim l As New List(Of DataFormItem)
                    For Each i As COLLECTIONFIELDCOLUMNMAP_DATAITEM In value
                        Dim d As DataFormItem = i.BuildDataFormItemForSave()
                        l.Add(d)
                    Next
                    value = l.ToArray()
                End If
                ' Receives either Nothing or an array of new DataFormItems, never the typed row
                ' array itself.
                dfi.SetValueIfNotNull("COLLECTIONFIELDCOLUMNMAP", value)

                Return dfi
            End Function

            Public Property IMPORTFILECOLUMN As String

            Public Property BATCHTEMPLATECOLUMN As String

            ''' <summary>
            ''' A public field, not a property, unlike the two column names above it.
            ''' </summary>
            Public COLLECTIONFIELDCOLUMNMAP As COLLECTIONFIELDCOLUMNMAP_DATAITEM()

            ''' <summary>
            ''' Innermost mapping row; unlike its parent it carries an INDEX and no further
            ''' collection.
            ''' </summary>
            Public NotInheritable Class COLLECTIONFIELDCOLUMNMAP_DATAITEM

                Friend Sub SetValues(ByVal dfi As DataFormItem)
                    Dim value As Object = Nothing

                    Dim dff As DataFormFieldValue = Nothing
                    Dim s As String = Nothing

                    s = Nothing
                    If dfi.TryGetValueForPropertyAssignment("IMPORTFILECOLUMN", s) Then
                        Me.IMPORTFILECOLUMN = s
                    End If

                    s = Nothing
                    If dfi.TryGetValueForPropertyAssignment("BATCHTEMPLATECOLUMN", s) Then
                        Me.BATCHTEMPLATECOLUMN = s
                    End If


                    value = Nothing
                    dff = Nothing
                    ' INDEX may arrive as text or as a number, so it is read from the raw field
                    ' value to handle both forms.
                    If dfi.TryGetValue("INDEX", dff) Then
                        If dff IsNot Nothing Then
                            value = dff.Value

                            If value IsNot Nothing AndAlso value IsNot System.DBNull.Value Then
                                ' Text is converted with DataListUtility.DataListStringValueToInt;
                                ' any other value is assigned through Visual Basic's implicit
                                ' conversion to Integer.
                                If TypeOf value Is String Then
                                    Me.INDEX = DataListUtility.DataListStringValueToInt(value)
                                Else
                                    Me.INDEX = value
                                End If
                            End If
                        End If
                    End If
                End Sub
                ''' <summary>
                ''' Has no collection to flatten, so each field is written directly.
                ''' </summary>
                Friend Function BuildDataFormItemForSave() As DataFormItem
                    Dim value As Object = Nothing

                    Dim dfi As New DataFormItem
                    value = Me.IMPORTFILECOLUMN
                    dfi.SetValueIfNotNull("IMPORTFILECOLUMN", value)
                    value = Me.BATCHTEMPLATECOLUMN
                    dfi.SetValueIfNotNull("BATCHTEMPLATECOLUMN", value)
                    value = Me.INDEX
                    dfi.SetValueIfNotNull("INDEX", value)

                    Return dfi
                End Function


                Public Property IMPORTFILECOLUMN As String

                Public Property BATCHTEMPLATECOLUMN As String

                ''' <summary>
                ''' Nothing when the key was absent or its value was Nothing or DBNull.
                ''' </summary>
                Public Property INDEX As System.Nullable(Of Integer)


            End Class
        End Class


        ''' <summary>
        ''' Each key is optional: a missing key leaves the matching property untouched, which keeps
        ''' defaults such as TREATFIRSTROWASHEADER = True.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            If dfi Is Nothing Then
                Return
            End If

            Dim value As Object = Nothing

            Dim dff As DataFormFieldValue = Nothing
            Dim s As String = Nothing

            value = Nothing
            dff = Nothing
            s = Nothing
            If dfi.TryGetValueForPropertyAssignment("NAME", s) Then
                Me.NAME = s
            End If

            s = Nothing
            If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", s) Then
                Me.DESCRIPTION = s
            End If


            value = Nothing
            dff = Nothing
            ' Read through the raw field value instead of as a string, and assigned only when it
            ' is neither Nothing nor DBNull.
            If dfi.TryGetValue("IMPORTFILECLIENT", dff) Then
                If dff IsNot Nothing Then
                    value = dff.Value

                    If value IsNot Nothing AndAlso value IsNot System.DBNull.Value Then
                        If TypeOf value Is String Then
                            Me.IMPORTFILECLIENT = value
                        Else
                            Me.IMPORTFILECLIENT = value
                        End If
                    End If
                End If
            End If

            s = Nothing
            If dfi.TryGetValueForPropertyAssignment("FILENAME", s) Then
                Me.FILENAME = s
            End If


            value = Nothing
            dff = Nothing
            If dfi.TryGetValue("IMPORTFILESERVER", dff) Then
                If dff IsNot Nothing Then
                    value = dff.Value

                    If value IsNot Nothing AndAlso value IsNot System.DBNull.Value Then
                        If TypeOf value Is String Then
                            Me.IMPORTFILESERVER = value
                        Else
                            Me.IMPORTFILESERVER = value
                        End If
                    End If
                End If
            End If

            s = Nothing
            If dfi.TryGetValueForPropertyAssignment("ORIGINALFILENAME", s) Then
                Me.ORIGINALFILENAME = s
            End If

            ' g is reused for BATCHOWNERID and SITEID, and is reset to Nothing before each read.
            Dim g As Guid = Nothing
            If dfi.TryGetValueForPropertyAssignment("BATCHTEMPLATEID", g) Then
                Me.BATCHTEMPLATEID = g
            End If


            value = Nothing
            dff = Nothing
            ' Each entry of the item list becomes one COLUMNMAP_DATAITEM, and that row's SetValues
            ' in turn fills its nested collection. For example, two entries give a two-element
            ' COLUMNMAP array.
            If dfi.TryGetValue("COLUMNMAP", dff) Then
                If dff IsNot Nothing Then
                    value = dff.Value

                    If value IsNot Nothing AndAlso value IsNot System.DBNull.Value Then
                        'Note: this works for both dataform JSON and DataFormItem
                        value = value.Items
                        If value IsNot Nothing Then
                            Dim list As New List(Of COLUMNMAP_DATAITEM)
                            For Each innerDFI As DataFormItem In value
                                Dim item As New COLUMNMAP_DATAITEM
                                item.SetValues(innerDFI)
                                list.Add(item)
                            Next
                            value = list.ToArray()
                            Me.COLUMNMAP = value
                        End If
                    End If
                End If
            End If

            s = Nothing
            If dfi.TryGetValueForPropertyAssignment("DATEFORMAT", s) Then
                Me.DATEFORMAT = s
            End If

            s = Nothing
            If dfi.TryGetValueForPropertyAssignment("FUZZYDATEFORMAT", s) Then
                Me.FUZZYDATEFORMAT = s
            End If

            s = Nothing
            If dfi.TryGetValueForPropertyAssignment("MONTHDAYFORMAT", s) Then
                Me.MONTHDAYFORMAT = s
            End If

            ' b is reused for every Boolean key. A successful read stores it into a Nullable(Of
            ' Boolean), so the property becomes True or False instead of Nothing.
            Dim b As Boolean = False
            If dfi.TryGetValueForPropertyAssignment("CODETABLEUSEID", b) Then
                Me.CODETABLEUSEID = b
            End If

            b = False
            If dfi.TryGetValueForPropertyAssignment("SIMPLEDATALISTUSEID", b) Then
                Me.SIMPLEDATALISTUSEID = b
            End If

            b = False
            If dfi.TryGetValueForPropertyAssignment("USEDEFAULTVALUEWHENBLANK", b) Then
                Me.USEDEFAULTVALUEWHENBLANK = b
            End If

            g = Nothing
            If dfi.TryGetValueForPropertyAssignment("BATCHOWNERID", g) Then
                Me.BATCHOWNERID = g
            End If

            b = False
            If dfi.TryGetValueForPropertyAssignment("SEARCHLISTUSEQUICKFIND", b) Then
                Me.SEARCHLISTUSEQUICKFIND = b
            End If

            b = False
            If dfi.TryGetValueForPropertyAssignment("ADDNEWCODETABLEENTRIES", b) Then
                Me.ADDNEWCODETABLEENTRIES = b
            End If

            b = False
            If dfi.TryGetValueForPropertyAssignment("TREATFIRSTROWASHEADER", b) Then
                Me.TREATFIRSTROWASHEADER = b
            End If

            g = Nothing
            If dfi.TryGetValueForPropertyAssignment("SITEID", g) Then
                Me.SITEID = g
            End If

            b = False
            If dfi.TryGetValueForPropertyAssignment("SITEREQUIRED", b) Then
                Me.SITEREQUIRED = b
            End If
        End Sub

        ''' <summary>
        ''' Private; callers reach it through ToDataFormItem. Writes the keys in the same order that
        ''' SetValues reads them.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim value As Object = Nothing

            Dim dfi As New DataFormItem
            value = Me.NAME
            dfi.SetValueIfNotNull("NAME", value)
            value = Me.DESCRIPTION
            dfi.SetValueIfNotNull("DESCRIPTION", value)
            value = Me.IMPORTFILECLIENT
            dfi.SetValueIfNotNull("IMPORTFILECLIENT", value)
            value = Me.FILENAME
            dfi.SetValueIfNotNull("FILENAME", value)
            value = Me.IMPORTFILESERVER
            dfi.SetValueIfNotNull("IMPORTFILESERVER", value)
            value = Me.ORIGINALFILENAME
            dfi.SetValueIfNotNull("ORIGINALFILENAME", value)

            ' Rows are rebuilt one by one through their own BuildDataFormItemForSave, which also
            ' flattens each row's nested collection.
            value = Me.COLUMNMAP
            If value IsNot Nothing AndAlso value IsNot System.DBNull.Value Then
                'do special work so array copy won't reference original array.
                Dim l As New List(Of DataFormItem)
                For Each i As COLUMNMAP_DATAITEM In value
                    Dim d As DataFormItem = i.BuildDataFormItemForSave()
                    l.Add(d)
                Next
                value = l.ToArray()
            End If
            dfi.SetValueIfNotNull("COLUMNMAP", value)
            value = Me.DATEFORMAT
            dfi.SetValueIfNotNull("DATEFORMAT", value)
            value = Me.FUZZYDATEFORMAT
            dfi.SetValueIfNotNull("FUZZYDATEFORMAT", value)
            value = Me.MONTHDAYFORMAT
            dfi.SetValueIfNotNull("MONTHDAYFORMAT", value)
            ' A Nullable with no value boxes to Nothing when placed in value, so unset flags reach
            ' SetValueIfNotNull as Nothing rather than False.
            value = Me.CODETABLEUSEID
            dfi.SetValueIfNotNull("CODETABLEUSEID", value)
            value = Me.SIMPLEDATALISTUSEID
            dfi.SetValueIfNotNull("SIMPLEDATALISTUSEID", value)
            value = Me.USEDEFAULTVALUEWHENBLANK
            dfi.SetValueIfNotNull("USEDEFAULTVALUEWHENBLANK", value)
            value = Me.BATCHOWNERID
            dfi.SetValueIfNotNull("BATCHOWNERID", value)
            value = Me.SEARCHLISTUSEQUICKFIND
            dfi.SetValueIfNotNull("SEARCHLISTUSEQUICKFIND", value)
            value = Me.ADDNEWCODETABLEENTRIES
            dfi.SetValueIfNotNull("ADDNEWCODETABLEENTRIES", value)
            value = Me.TREATFIRSTROWASHEADER
            dfi.SetValueIfNotNull("TREATFIRSTROWASHEADER", value)
            value = Me.SITEID
            dfi.SetValueIfNotNull("SITEID", value)
            value = Me.SITEREQUIRED
            dfi.SetValueIfNotNull("SITEREQUIRED", value)

            Return dfi
        End Function

        ''' <summary>
        ''' Routes the base class entry point to the same reader the constructors use.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

        ''' <summary>
        ''' Public field, not a property; SetValues sets it only when the COLUMNMAP key holds a
        ''' non-empty item list.
        ''' </summary>
        Public COLUMNMAP As COLUMNMAP_DATAITEM()

        Public Property DATEFORMAT As String

        Public Property FUZZYDATEFORMAT As String

        Public Property MONTHDAYFORMAT As String

        Public Property CODETABLEUSEID As System.Nullable(Of Boolean)

        Public Property SIMPLEDATALISTUSEID As System.Nullable(Of Boolean)

        Public Property USEDEFAULTVALUEWHENBLANK As System.Nullable(Of Boolean)

        Public Property BATCHOWNERID As System.Nullable(Of Guid)

        ''' <summary>
        ''' These three initial values apply whenever the incoming item lacks the key. For example,
        ''' TREATFIRSTROWASHEADER stays True unless a loaded value says otherwise.
        ''' </summary>
        Public Property SEARCHLISTUSEQUICKFIND As System.Nullable(Of Boolean) = False

        Public Property ADDNEWCODETABLEENTRIES As System.Nullable(Of Boolean) = False

        Public Property TREATFIRSTROWASHEADER As System.Nullable(Of Boolean) = True

        Public Property SITEID As System.Nullable(Of Guid)

        Public Property SITEREQUIRED As System.Nullable(Of Boolean)

    End Class


End Namespace
