' Holds the data of a view form as two arrays of rows, each row holding an ID, name, group type
' and description. Data arrives through a load reply, a DataFormItem or an XML string, and every
' route ends in SetValues, which turns each nested item of the two collection fields into one row
' object. Each row can also rebuild a DataFormItem from its own properties with
' BuildDataFormItemForSave. DataFormInstanceID returns the form's spec ID, which is what links
' this data to SmartQuerySourceViewForm.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.CodeDom.Compiler
Namespace ViewForms.TopLevel
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class SmartQuerySourceViewFormData
    Inherits ViewFormData

    ''' <summary>
    ''' Nothing until SetValues finds a usable field of the same name. If that field is present but
    ''' has no nested items, the array is a zero-length array rather than Nothing.
    ''' </summary>
    Public SMARTQUERYDEFINITIONS_COMMON() As SMARTQUERYDEFINITIONS_COMMON_DATAITEM
    Public SMARTQUERYDEFINITIONS() As SMARTQUERYDEFINITIONS_DATAITEM

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal reply As ServiceProxy.DataFormLoadReply)
        MyBase.New()
        ' A null reply, or a reply with no item, leaves both arrays Nothing instead of throwing.
        If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
            SetValues(reply.DataFormItem)
        End If
    End Sub

    Public Sub New(ByVal dataFormItemXml As String)
      MyBase.New()
      ' Hands the XML text to the string overload of SetValuesFromDataFormItem. The DataFormItem
      ' overload below is the one that reaches SetValues.
      SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    'This is key. It ties this form data to the form. Don't change the spec id or you'll break that tie.
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
        Get
            Return SmartQuerySourceViewForm.SpecId
        End Get
    End Property

    ''' <summary>
    ''' Fills the two arrays independently. Each one is replaced only when its field exists, is not
    ''' null or DBNull, and has non-null Items; otherwise it keeps its earlier value. Rows keep the
    ''' order of the nested items, so a field holding 3 items gives an array of 3 rows in the same
    ''' sequence.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        Dim temp As Object = Nothing
        Dim dffv As DataFormFieldValue = Nothing

        temp = Nothing
        dffv = Nothing
        If dfi.TryGetValue("SMARTQUERYDEFINITIONS_COMMON", dffv) AndAlso dffv IsNot Nothing Then
            temp = dffv.Value
            If temp IsNot Nothing AndAlso Not Global.System.DBNull.Value.Equals(temp) Then
                ' temp is typed Object, so Items is looked up at run time on whatever the field
                ' value is.
                temp = temp.Items
                If temp IsNot Nothing Then
                  Dim SMARTQUERYDEFINITIONS_COMMONItems As List(Of SMARTQUERYDEFINITIONS_COMMON_DATAITEM) = New List(Of SMARTQUERYDEFINITIONS_COMMON_DATAITEM)()
                    ' The For Each casts each element to DataFormItem, so every nested element
                    ' must be of that type.
                    For Each dfiSMARTQUERYDEFINITIONS_COMMON As DataFormItem In temp
                        Dim dataItem As SMARTQUERYDEFINITIONS_COMMON_DATAITEM = New SMARTQUERYDEFINITIONS_COMMON_DATAITEM()
                        dataItem.SetValues(dfiSMARTQUERYDEFINITIONS_COMMON)
                        SMARTQUERYDEFINITIONS_COMMONItems.Add(dataItem)
                    Next
                    ' The list is copied to an array, and the DirectCast only restores the array
                    ' type that temp's Object typing hid.
                    temp = SMARTQUERYDEFINITIONS_COMMONItems.ToArray()
                    Me.SMARTQUERYDEFINITIONS_COMMON = DirectCast(temp, SMARTQUERYDEFINITIONS_COMMON_DATAITEM())
                End If
            End If
        End If

        ' Both variables are cleared so that nothing left over from the first field can carry into
        ' the second.
        temp = Nothing
        dffv = Nothing
        If dfi.TryGetValue("SMARTQUERYDEFINITIONS", dffv) AndAlso dffv IsNot Nothing Then
            temp = dffv.Value
            If temp IsNot Nothing AndAlso Not Global.System.DBNull.Value.Equals(temp) Then
                temp = temp.Items
                If temp IsNot Nothing Then
                    Dim SMARTQUERYDEFINITIONSItems As List(Of SMARTQUERYDEFINITIONS_DATAITEM) = New List(Of SMARTQUERYDEFINITIONS_DATAITEM)()
                    For Each dfiSMARTQUERYDEFINITIONS As DataFormItem In temp
                        Dim dataItem As SMARTQUERYDEFINITIONS_DATAITEM = New SMARTQUERYDEFINITIONS_DATAITEM()
                        dataItem.SetValues(dfiSMARTQUERYDEFINITIONS)
                        SMARTQUERYDEFINITIONSItems.Add(dataItem)
                    Next
                    temp = SMARTQUERYDEFINITIONSItems.ToArray()
                    Me.SMARTQUERYDEFINITIONS = DirectCast(temp, SMARTQUERYDEFINITIONS_DATAITEM())
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' The base type's entry point for filling from an item; it simply routes to SetValues.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
        Me.SetValues(dataFormItem)
    End Sub


    ''' <summary>
    ''' One row of the SMARTQUERYDEFINITIONS_COMMON collection. Every property starts as Nothing and
    ''' is set only from fields the item actually contains.
    ''' </summary>
    Public NotInheritable Class SMARTQUERYDEFINITIONS_COMMON_DATAITEM

        Public Property ID() As System.Nullable(Of System.Guid)
        Public Property NAME() As String
        Public Property GROUPTYPE() As String
        Public Property DESCRIPTION() As String

        ''' <summary>
        ''' Each property is assigned only when TryGetValueForPropertyAssignment returns True. A
        ''' field that is absent or cannot be read leaves that property unchanged, so a missing ID
        ''' stays Nothing rather than Guid.Empty.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Dim temp As Object = Nothing
            Dim dffv As DataFormFieldValue = Nothing
            Dim stringValue As String
            Dim guidValue As System.Guid

            temp = Nothing
            dffv = Nothing
            stringValue = Nothing

            ' The local is reset before each lookup, so a value from an earlier lookup cannot be
            ' assigned by mistake.
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                Me.ID = guidValue
            End If

            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("NAME", stringValue) Then
                Me.NAME = stringValue
            End If

            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("GROUPTYPE", stringValue) Then
                Me.GROUPTYPE = stringValue
            End If

            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", stringValue) Then
                Me.DESCRIPTION = stringValue
            End If


        End Sub

        ''' <summary>
        ''' Builds a new item that holds only the properties passing the SetValueIfNotNull check, so
        ''' the item's field set mirrors what this row holds.
        ''' </summary>
        Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
            Dim tempValue As Object = Nothing

            ' Boxing a Nullable(Of Guid) that has no value gives Nothing, so an unset ID reaches
            ' SetValueIfNotNull as Nothing.
            tempValue = Me.ID
            dfi.SetValueIfNotNull("ID", tempValue)

            tempValue = Me.NAME
            dfi.SetValueIfNotNull("NAME", tempValue)

            tempValue = Me.GROUPTYPE
            dfi.SetValueIfNotNull("GROUPTYPE", tempValue)

            tempValue = Me.DESCRIPTION
            dfi.SetValueIfNotNull("DESCRIPTION", tempValue)

            Return dfi
        End Function

    End Class

    ''' <summary>
    ''' One row of the SMARTQUERYDEFINITIONS collection. It has the same four fields and the same
    ''' load and save rules as the row class above.
    ''' </summary>
    Public NotInheritable Class SMARTQUERYDEFINITIONS_DATAITEM

        Public Property ID() As System.Nullable(Of System.Guid)
        Public Property NAME() As String
        Public Property GROUPTYPE() As String
        Public Property DESCRIPTION() As String

        ''' <summary>
        ''' The same pattern as the row class above: a property is set only when its lookup
        ''' succeeds, so absent fields stay Nothing.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Dim temp As Object = Nothing
            Dim dffv As DataFormFieldValue = Nothing
            Dim stringValue As String
            Dim guidValue As System.Guid

            temp = Nothing
            dffv = Nothing
            stringValue = Nothing

            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                Me.ID = guidValue
            End If

            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("NAME", stringValue) Then
                Me.NAME = stringValue
            End If

            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("GROUPTYPE", stringValue) Then
                Me.GROUPTYPE = stringValue
            End If

            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", stringValue) Then
                Me.DESCRIPTION = stringValue
            End If


        End Sub

        ''' <summary>
        ''' Builds the item only from the properties that SetValueIfNotNull accepts, using the same
        ''' field names that SetValues reads.
        ''' </summary>
        Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
            Dim tempValue As Object = Nothing

            tempValue = Me.ID
            dfi.SetValueIfNotNull("ID", tempValue)

            tempValue = Me.NAME
            dfi.SetValueIfNotNull("NAME", tempValue)

            tempValue = Me.GROUPTYPE
            dfi.SetValueIfNotNull("GROUPTYPE", tempValue)

            tempValue = Me.DESCRIPTION
            dfi.SetValueIfNotNull("DESCRIPTION", tempValue)

            Return dfi
        End Function

    End Class

End Class
End Namespace
