' Holds the loaded values of a constituent view form: two arrays of child rows for recent
' activities and recent communications, and a nullable record id. Every constructor except the
' parameterless one leads to SetValues, either directly from a load reply or through
' SetValuesFromDataFormItem with XML text. SetValues reads each top-level field by key and builds
' one nested item object per child DataFormItem, calling that item's own SetValues. The nested
' item classes can also turn their properties back into a DataFormItem through
' BuildDataFormItemForSave, using the same keys they read.
#If Not AddAsReference Then
Option Explicit On
Option Strict Off

Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI


Namespace ViewForms.Constituent

    ''' <summary>
    ''' The data for the form whose spec id is given by <see cref="IndividualActivitiesAndCommunicationsSummaryViewDataForm.SpecId"/>.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class IndividualActivitiesAndCommunicationsSummaryViewDataFormData
        Inherits ViewFormData

        ''' <summary>
        ''' Stays Nothing unless SetValues finds a non-null, non-DBNull value whose Items is not
        ''' Nothing, so callers must check for Nothing; an empty Items list gives a zero-length
        ''' array instead.
        ''' </summary>
        Public CONSTITUENTRECENTACTIVITIES As CONSTITUENTRECENTACTIVITIES_DATAITEM()
        ''' <summary>
        ''' Filled under the same rules as CONSTITUENTRECENTACTIVITIES, but from the
        ''' CONSTITUENTRECENTCOMMUNICATIONS key.
        ''' </summary>
        Public CONSTITUENTRECENTCOMMUNICATIONS As CONSTITUENTRECENTCOMMUNICATIONS_DATAITEM()

#Region "Properties"

        ''' <summary>
        ''' Nullable so that a reply without a RECORDID value leaves the property as Nothing rather
        ''' than Guid.Empty.
        ''' </summary>
        Private _RECORDIDFIELD As System.Nullable(Of System.Guid)
        Public Property RECORDIDFIELD() As System.Nullable(Of System.Guid)
            Get
                Return _RECORDIDFIELD
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _RECORDIDFIELD = value
            End Set
        End Property

#End Region

        ''' <summary>
        ''' Leaves both arrays and the record id as Nothing.
        ''' </summary>
        Public Sub New()

        End Sub

        ''' <summary>
        ''' A missing reply or DataFormItem returns early without an exception, giving an object in
        ''' the same state as the parameterless constructor.
        ''' </summary>
        Public Sub New(ByVal reply As ServiceProxy.DataFormLoadReply)
            If reply Is Nothing Then Return
            If reply.DataFormItem Is Nothing Then Return

            SetValues(reply.DataFormItem)
        End Sub

        ''' <summary>
        ''' The XML text is passed as is to SetValuesFromDataFormItem; unlike the reply constructor,
        ''' no Nothing check is made here.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        ''' <summary>
        ''' Ties this data object to the spec id exposed by
        ''' IndividualActivitiesAndCommunicationsSummaryViewDataForm.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return IndividualActivitiesAndCommunicationsSummaryViewDataForm.SpecId
            End Get
        End Property

        ''' <summary>
        ''' A field that is absent, or whose value is null or DBNull, leaves the current property
        ''' untouched, so calling this twice merges values rather than resetting them.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)

            ' Reused for three things in turn: the raw field value, its Items collection, and the
            ' finished typed array.
            Dim columnValue As Object = Nothing
            Dim valueObject As DataFormFieldValue = Nothing
            Dim guidValue As System.Guid

            '''''''''''''''''''''''''''''''''''''''''
            ' CONSTITUENTRECENTACTIVITIES: SetValues
            '''''''''''''''''''''''''''''''''''''''''
            columnValue = Nothing
            valueObject = Nothing
            If dfi.TryGetValue("CONSTITUENTRECENTACTIVITIES", valueObject) Then
                If valueObject IsNot Nothing Then
                    columnValue = valueObject.Value

                    ' Both Nothing and DBNull.Value count as "no rows" and leave the array as it
                    ' was.
                    If columnValue IsNot Nothing AndAlso columnValue IsNot DBNull.Value Then
                        ' With Option Strict Off, Items is looked up at run time on whatever
                        ' object the field holds; a value without such a member raises a
                        ' MissingMemberException here.
                        columnValue = columnValue.Items
                        If columnValue IsNot Nothing Then
                            Dim temp As New List(Of CONSTITUENTRECENTACTIVITIES_DATAITEM)
                            ' The typed loop variable casts each element of the collection to
                            ' DataFormItem. For example, three children give a list of three items
                            ' in the reply's order, and then an array of three.
                            For Each childDfi As DataFormItem In CType(columnValue, System.Collections.IEnumerable)
                                Dim value As New CONSTITUENTRECENTACTIVITIES_DATAITEM
                                value.SetValues(childDfi)
                                temp.Add(value)
                            Next
                            ' ToArray copies the list into a new array, so the field does not
                            ' share storage with the temporary list.
                            columnValue = temp.ToArray()
                            Me.CONSTITUENTRECENTACTIVITIES = CType(columnValue, CONSTITUENTRECENTACTIVITIES_DATAITEM())
                        End If
                    End If


                End If
            End If

            '''''''''''''''''''''''''''''''''''''''''''
            ' CONSTITUENTRECENTCOMMUNICATIONS: SetValues
            '''''''''''''''''''''''''''''''''''''''''''
            columnValue = Nothing
            valueObject = Nothing
            ' Same steps as for activities, but the rows become
            ' CONSTITUENTRECENTCOMMUNICATIONS_DATAITEM objects, which have no TYPECODE.
            If dfi.TryGetValue("CONSTITUENTRECENTCOMMUNICATIONS", valueObject) Then
                If valueObject IsNot Nothing Then
                    columnValue = valueObject.Value

                    If columnValue IsNot Nothing AndAlso columnValue IsNot DBNull.Value Then
                        columnValue = columnValue.Items
                        If columnValue IsNot Nothing Then
                            Dim temp As New List(Of CONSTITUENTRECENTCOMMUNICATIONS_DATAITEM)
                            For Each childDfi As DataFormItem In CType(columnValue, System.Collections.IEnumerable)
                                Dim value As New CONSTITUENTRECENTCOMMUNICATIONS_DATAITEM
                                value.SetValues(childDfi)
                                temp.Add(value)
                            Next
                            columnValue = temp.ToArray()
                            Me.CONSTITUENTRECENTCOMMUNICATIONS = CType(columnValue, CONSTITUENTRECENTCOMMUNICATIONS_DATAITEM())
                        End If
                    End If


                End If
            End If

            ' The record id is assigned only when the lookup succeeds, so the Guid.Empty start
            ' value never reaches RECORDIDFIELD for a missing key.
            guidValue = Guid.Empty

            If dfi.TryGetValueForPropertyAssignment("RECORDID", guidValue) Then
                Me.RECORDIDFIELD = guidValue
            End If

        End Sub


        ''' <summary>
        ''' Populate a <see cref="IndividualActivitiesAndCommunicationsSummaryViewDataFormData"/> instance with generally typed Data Form Item object.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)

            ' Only forwards to SetValues, so the loading rules above apply to any DataFormItem
            ' passed in.
            SetValues(dataFormItem)
        End Sub

#Region "Classes For The Form's Data Items"

        ''' <summary>
        ''' The implementation for a property of the same name generated by <see cref="Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.Constituent.IndividualActivitiesAndCommunicationsSummaryViewDataFormData"/>. The values in this class are 
        ''' populated by the <see cref="CONSTITUENTRECENTACTIVITIES_DATAITEM.SetValues(DataFormItem)"/> method and persisted by the <see cref="CONSTITUENTRECENTACTIVITIES_DATAITEM.BuildDataFormItemForSave"/> method.
        ''' </summary>
        Public NotInheritable Class CONSTITUENTRECENTACTIVITIES_DATAITEM


            Private _ID As System.Nullable(Of System.Guid)
            Public Property ID() As System.Nullable(Of System.Guid)
                Get
                    Return _ID
                End Get
                Set(ByVal value As System.Nullable(Of System.Guid))
                    _ID = value
                End Set
            End Property

            Private _DATE As System.Nullable(Of System.DateTime)
            Public Property [DATE]() As System.Nullable(Of System.DateTime)
                Get
                    Return _DATE
                End Get
                Set(ByVal value As System.Nullable(Of System.DateTime))
                    _DATE = value
                End Set
            End Property

            Private _TYPE As String
            Public Property TYPE() As String
                Get
                    Return _TYPE
                End Get
                Set(ByVal value As String)
                    _TYPE = value
                End Set
            End Property

            Private _DETAILS As String
            Public Property DETAILS() As String
                Get
                    Return _DETAILS
                End Get
                Set(ByVal value As String)
                    _DETAILS = value
                End Set
            End Property

            ''' <summary>
            ''' Nullable byte, range 0 to 255, so "not supplied" is kept apart from a real code of
            ''' 0.
            ''' </summary>
            Private _TYPECODE As System.Nullable(Of System.Byte)
            Public Property TYPECODE() As System.Nullable(Of System.Byte)
                Get
                    Return _TYPECODE
                End Get
                Set(ByVal value As System.Nullable(Of System.Byte))
                    _TYPECODE = value
                End Set
            End Property


            ''' <summary>
            ''' Reads up to five keys (ID, DATE, TYPE, DETAILS, TYPECODE) and sets each property
            ''' only when its lookup succeeds, so keys that are absent leave earlier values in
            ''' place.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As DataFormItem)

                Dim columnValue As Object = Nothing
                Dim valueObject As DataFormFieldValue = Nothing
                Dim stringValue As String = Nothing
                Dim guidValue As System.Guid
                Dim byteValue As System.Byte
                Dim dateValue As System.Nullable(Of System.DateTime) = Nothing

                guidValue = Guid.Empty

                If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                    Me.ID = guidValue
                End If

                If dfi.TryGetValueForPropertyAssignment("DATE", dateValue) Then
                    Me.DATE = dateValue
                End If

                ' The string local is reset before each lookup so every string read starts from
                ' Nothing.
                stringValue = Nothing

                If dfi.TryGetValueForPropertyAssignment("TYPE", stringValue) Then
                    Me.TYPE = stringValue
                End If

                stringValue = Nothing

                If dfi.TryGetValueForPropertyAssignment("DETAILS", stringValue) Then
                    Me.DETAILS = stringValue
                End If

                ' For example, if TYPECODE is missing, the lookup fails and the property stays
                ' Nothing rather than taking this starting 0.
                byteValue = CType(0, Byte)

                If dfi.TryGetValueForPropertyAssignment("TYPECODE", byteValue) Then
                    Me.TYPECODE = byteValue
                End If

            End Sub


            ''' <summary>
            ''' Used by <see cref="Save(DorveTecWebServiceProvider, ServiceProxy.DataFormSaveRequest)"/> method to get a <see cref="Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem"/> instance containing the properties of 
            ''' the object as <see cref="Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue"/> objects.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As DataFormItem
                ' Builds a fresh DataFormItem with the same keys that SetValues reads, so a built
                ' item can be read back into a new instance.
                Dim df As New DataFormItem()
                Dim objectValue As Object = Nothing
                ' Assigning a Nullable with no value to Object gives Nothing, so an unset ID, DATE
                ' or TYPECODE is passed to SetValueIfNotNull as Nothing rather than as a boxed
                ' empty structure.
                objectValue = Me.ID
                df.SetValueIfNotNull("ID", objectValue)
                objectValue = Me.DATE
                df.SetValueIfNotNull("DATE", objectValue)
                objectValue = Me.TYPE
                df.SetValueIfNotNull("TYPE", objectValue)
                objectValue = Me.DETAILS
                df.SetValueIfNotNull("DETAILS", objectValue)
                objectValue = Me.TYPECODE
                df.SetValueIfNotNull("TYPECODE", objectValue)

                Return df
            End Function


        End Class

        ''' <summary>
        ''' The implementation for a property of the same name generated by <see cref="Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.Constituent.IndividualActivitiesAndCommunicationsSummaryViewDataFormData"/>. The values in this class are 
        ''' populated by the <see cref="CONSTITUENTRECENTCOMMUNICATIONS_DATAITEM.SetValues(DataFormItem)"/> method and persisted by the <see cref="CONSTITUENTRECENTCOMMUNICATIONS_DATAITEM.BuildDataFormItemForSave"/> method.
        ''' </summary>
        Public NotInheritable Class CONSTITUENTRECENTCOMMUNICATIONS_DATAITEM


            Private _ID As System.Nullable(Of System.Guid)
            Public Property ID() As System.Nullable(Of System.Guid)
                Get
                    Return _ID
                End Get
                Set(ByVal value As System.Nullable(Of System.Guid))
                    _ID = value
                End Set
            End Property

            Private _DATE As System.Nullable(Of System.DateTime)
            Public Property [DATE]() As System.Nullable(Of System.DateTime)
                Get
                    Return _DATE
                End Get
                Set(ByVal value As System.Nullable(Of System.DateTime))
                    _DATE = value
                End Set
            End Property

            Private _TYPE As String
            Public Property TYPE() As String
                Get
                    Return _TYPE
                End Get
                Set(ByVal value As String)
                    _TYPE = value
                End Set
            End Property

            Private _DETAILS As String
            Public Property DETAILS() As String
                Get
                    Return _DETAILS
                End Get
                Set(ByVal value As String)
                    _DETAILS = value
                End Set
            End Property


            ''' <summary>
            ''' Matches the activities version except that there is no TYPECODE, so only four keys
            ''' are read.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As DataFormItem)

                Dim columnValue As Object = Nothing
                Dim valueObject As DataFormFieldValue = Nothing
                Dim stringValue As String = Nothing
                Dim guidValue As System.Guid
                Dim dateValue As System.Nullable(Of System.DateTime) = Nothing

                guidValue = Guid.Empty

                If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                    Me.ID = guidValue
                End If

                If dfi.TryGetValueForPropertyAssignment("DATE", dateValue) Then
                    Me.DATE = dateValue
                End If

                ' The reset keeps the TYPE read from starting with any earlier string value.
                stringValue = Nothing

                If dfi.TryGetValueForPropertyAssignment("TYPE", stringValue) Then
                    Me.TYPE = stringValue
                End If

                stringValue = Nothing

                If dfi.TryGetValueForPropertyAssignment("DETAILS", stringValue) Then
                    Me.DETAILS = stringValue
                End If

            End Sub


            ''' <summary>
            ''' Used by <see cref="Save(DorveTecWebServiceProvider, ServiceProxy.DataFormSaveRequest)"/> method to get a <see cref="Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem"/> instance containing the properties of 
            ''' the object as <see cref="Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue"/> objects.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As DataFormItem
                ' Writes ID, DATE, TYPE and DETAILS under the keys SetValues reads; TYPECODE has
                ' no counterpart in this class.
                Dim df As New DataFormItem()
                Dim objectValue As Object = Nothing
                objectValue = Me.ID
                df.SetValueIfNotNull("ID", objectValue)
                objectValue = Me.DATE
                df.SetValueIfNotNull("DATE", objectValue)
                objectValue = Me.TYPE
                df.SetValueIfNotNull("TYPE", objectValue)
                objectValue = Me.DETAILS
                df.SetValueIfNotNull("DETAILS", objectValue)

                Return df
            End Function


        End Class

#End Region

    End Class

End Namespace

#End If
