' Holds the values of the batch design add form and converts them to and from a DataFormItem keyed
' by upper-case field names. SetValues copies each key it finds into the matching property. For
' the two permission lists it builds one nested item per entry, and each item fills itself through
' its own SetValues. BuildDataFormItemForSave walks most of the same properties the other way,
' turning each nested item back into a DataFormItem through that item's own builder. The
' constructors start empty, read a load reply's item, read a given DataFormItem, or pass an XML
' string to the base class.
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.BatchInstance

#Region " BatchDesignAddFormData Class "

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BatchDesignAddFormData
    Inherits AddFormData


#Region " Properties "

    Private _NAME As String

    Public Property NAME() As String
        Get
            Return _NAME
        End Get
        Set(ByVal Value As String)
            _NAME = Value
        End Set
    End Property

    Private _DESCRIPTION As String

    Public Property DESCRIPTION() As String
        Get
            Return _DESCRIPTION
        End Get
        Set(ByVal Value As String)
            _DESCRIPTION = Value
        End Set
    End Property

    Private _BATCHFIELDS As String

    Public Property BATCHFIELDS() As String
        Get
            Return _BATCHFIELDS
        End Get
        Set(ByVal Value As String)
            _BATCHFIELDS = Value
        End Set
    End Property

    ''' <summary>
    ''' Empty when no workflow id was loaded or set. When saved, an empty Nullable boxes to Nothing.
    ''' </summary>
    Private _BATCHWORKFLOWID As System.Nullable(Of System.Guid)

    Public Property BATCHWORKFLOWID() As System.Nullable(Of System.Guid)
        Get
            Return _BATCHWORKFLOWID
        End Get
        Set(ByVal Value As System.Nullable(Of System.Guid))
            _BATCHWORKFLOWID = Value
        End Set
    End Property

    ''' <summary>
    ''' Public fields rather than properties. Each stays Nothing until SetValues finds its key, and
    ''' a successful load replaces the whole array rather than merging into it.
    ''' </summary>
    Public TEMPLATEPERMISSIONS As TEMPLATEPERMISSIONS_DATAITEM()
    Public CUSTOMIZEPERMISSIONS As CUSTOMIZEPERMISSIONS_DATAITEM()
    ''' <summary>
    ''' Filled from the "DATAFORMINSTANCEID" key. It is separate from the DataFormInstanceID
    ''' override below and is not written back by BuildDataFormItemForSave.
    ''' </summary>
    Private _DATAFORMINSTANCEIDFIELD As System.Nullable(Of System.Guid)

    Public Property DATAFORMINSTANCEIDFIELD() As System.Nullable(Of System.Guid)
        Get
            Return _DATAFORMINSTANCEIDFIELD
        End Get
        Set(ByVal Value As System.Nullable(Of System.Guid))
            _DATAFORMINSTANCEIDFIELD = Value
        End Set
    End Property

    ''' <summary>
    ''' Read by SetValues but not written by BuildDataFormItemForSave, so a value set here does not
    ''' reach the saved item.
    ''' </summary>
    Private _BATCHSPEC As String

    Public Property BATCHSPEC() As String
        Get
            Return _BATCHSPEC
        End Get
        Set(ByVal Value As String)
            _BATCHSPEC = Value
        End Set
    End Property

    Private _SITEID As System.Nullable(Of System.Guid)

    Public Property SITEID() As System.Nullable(Of System.Guid)
        Get
            Return _SITEID
        End Get
        Set(ByVal Value As System.Nullable(Of System.Guid))
            _SITEID = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns the shared spec id of BatchDesignAddForm, so every instance reports the same id,
    ''' whatever DATAFORMINSTANCEIDFIELD holds.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
        Get
            Return BatchDesignAddForm.SpecId
        End Get
    End Property

#End Region


#Region " Implicit Methods "

    ''' <summary>
    ''' Builds a new DataFormItem on each call, so later edits to this object do not change an item
    ''' returned earlier.
    ''' </summary>
    Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Return BuildDataFormItemForSave()
    End Function


    ''' <summary>
    ''' Passing Nothing changes nothing. A key that is absent leaves its property as it was, so
    ''' calling this on a filled instance overlays only the keys present in dfi.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        If (dfi Is Nothing) Then
            Return
        End If

        Dim propertyValue As Object = Nothing
        Dim fieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
        Dim strVal As String = Nothing
        Dim guidVal As System.Guid


        strVal = Nothing
        If (dfi.TryGetValueForPropertyAssignment("NAME", strVal)) Then
            Me.NAME = strVal
        End If

        strVal = Nothing
        If (dfi.TryGetValueForPropertyAssignment("DESCRIPTION", strVal)) Then
            Me.DESCRIPTION = strVal
        End If

        strVal = Nothing
        If (dfi.TryGetValueForPropertyAssignment("BATCHFIELDS", strVal)) Then
            Me.BATCHFIELDS = strVal
        End If

        ' guidVal is a plain Guid, so once the lookup succeeds the nullable property always gets a
        ' value. It stays empty only when the lookup returns False.
        guidVal = Nothing
        If (dfi.TryGetValueForPropertyAssignment("BATCHWORKFLOWID", guidVal)) Then
            Me.BATCHWORKFLOWID = guidVal
        End If

        propertyValue = Nothing
        fieldValue = Nothing
        ' The array is replaced only when the key exists, its value is neither Nothing nor DBNull,
        ' and Items is not Nothing. For example, three entries give a three-element array. In any
        ' other case the previous array is kept.
        If (dfi.TryGetValue("TEMPLATEPERMISSIONS", fieldValue)) Then
            If (fieldValue IsNot Nothing) Then
                propertyValue = fieldValue.Value
                If (propertyValue IsNot Nothing AndAlso propertyValue IsNot DBNull.Value) Then
                    ' propertyValue is typed Object, so Items is resolved by late binding at run
                    ' time.
                    propertyValue = propertyValue.Items
                    If (propertyValue IsNot Nothing) Then
                        Dim dataItems As New List(Of TEMPLATEPERMISSIONS_DATAITEM)
                        ' Each entry is converted to DataFormItem as the loop runs, so an entry of
                        ' any other type raises InvalidCastException.
                        For Each dfi_dataItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In propertyValue
                            Dim dataItem As New TEMPLATEPERMISSIONS_DATAITEM()
                            dataItem.SetValues(dfi_dataItem)
                            dataItems.Add(dataItem)
                        Next

                        propertyValue = dataItems.ToArray()
                        Me.TEMPLATEPERMISSIONS = CType(propertyValue, BatchDesignAddFormData.TEMPLATEPERMISSIONS_DATAITEM())
                    End If
                End If
            End If
        End If


        propertyValue = Nothing
        fieldValue = Nothing
        ' Same rules as TEMPLATEPERMISSIONS, using CUSTOMIZEPERMISSIONS_DATAITEM for each entry.
        If (dfi.TryGetValue("CUSTOMIZEPERMISSIONS", fieldValue)) Then
            If (fieldValue IsNot Nothing) Then
                propertyValue = fieldValue.Value
                If (propertyValue IsNot Nothing AndAlso propertyValue IsNot DBNull.Value) Then
                    propertyValue = propertyValue.Items
                    If (propertyValue IsNot Nothing) Then
                        Dim dataItems As New List(Of CUSTOMIZEPERMISSIONS_DATAITEM)
                        For Each dfi_dataItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In propertyValue
                            Dim dataItem As New CUSTOMIZEPERMISSIONS_DATAITEM()
                            dataItem.SetValues(dfi_dataItem)
                            dataItems.Add(dataItem)
                        Next

                        propertyValue = dataItems.ToArray()
                        Me.CUSTOMIZEPERMISSIONS = CType(propertyValue, BatchDesignAddFormData.CUSTOMIZEPERMISSIONS_DATAITEM())
                    End If
                End If
            End If
        End If

        guidVal = Nothing
        If (dfi.TryGetValueForPropertyAssignment("DATAFORMINSTANCEID", guidVal)) Then
            Me.DATAFORMINSTANCEIDFIELD = guidVal
        End If

        strVal = Nothing
        If (dfi.TryGetValueForPropertyAssignment("BATCHSPEC", strVal)) Then
            Me.BATCHSPEC = strVal
        End If

        guidVal = Nothing
        If (dfi.TryGetValueForPropertyAssignment("SITEID", guidVal)) Then
            Me.SITEID = guidVal
        End If

    End Sub


    ''' <summary>
    ''' Writes NAME, DESCRIPTION, BATCHFIELDS, BATCHWORKFLOWID, both permission lists and SITEID.
    ''' DATAFORMINSTANCEIDFIELD and BATCHSPEC are left out, so a load followed by a save does not
    ''' carry them.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
        Dim propertyValue As Object = Nothing

        propertyValue = Nothing
        propertyValue = Me.NAME
        ' Each value is boxed into Object before the call, so a Nothing string or an empty
        ' Nullable reaches SetValueIfNotNull as Nothing.
        dfi.SetValueIfNotNull("NAME", propertyValue)


        propertyValue = Nothing
        propertyValue = Me.DESCRIPTION
        dfi.SetValueIfNotNull("DESCRIPTION", propertyValue)


        propertyValue = Nothing
        propertyValue = Me.BATCHFIELDS
        dfi.SetValueIfNotNull("BATCHFIELDS", propertyValue)


        propertyValue = Nothing
        propertyValue = Me.BATCHWORKFLOWID
        dfi.SetValueIfNotNull("BATCHWORKFLOWID", propertyValue)


        propertyValue = Nothing
        propertyValue = Me.TEMPLATEPERMISSIONS
        ' A Nothing array is passed on as Nothing. An empty array becomes an empty DataFormItem
        ' array. Each element must not be Nothing, because its BuildDataFormItemForSave is called
        ' directly.
        If (propertyValue IsNot Nothing AndAlso propertyValue IsNot DBNull.Value) Then
            Dim dataItems As New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            For Each dataItem As TEMPLATEPERMISSIONS_DATAITEM In propertyValue
                Dim dfi_datitem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                dfi_datitem = dataItem.BuildDataFormItemForSave()
                dataItems.Add(dfi_datitem)
            Next

            propertyValue = dataItems.ToArray()
        End If
        dfi.SetValueIfNotNull("TEMPLATEPERMISSIONS", propertyValue)


        propertyValue = Nothing
        propertyValue = Me.CUSTOMIZEPERMISSIONS
        ' Same conversion as for TEMPLATEPERMISSIONS, one DataFormItem per
        ' CUSTOMIZEPERMISSIONS_DATAITEM, in array order.
        If (propertyValue IsNot Nothing AndAlso propertyValue IsNot DBNull.Value) Then
            Dim dataItems As New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            For Each dataItem As CUSTOMIZEPERMISSIONS_DATAITEM In propertyValue
                Dim dfi_datitem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                dfi_datitem = dataItem.BuildDataFormItemForSave()
                dataItems.Add(dfi_datitem)
            Next

            propertyValue = dataItems.ToArray()
        End If
        dfi.SetValueIfNotNull("CUSTOMIZEPERMISSIONS", propertyValue)


        propertyValue = Nothing
        propertyValue = Me.SITEID
        dfi.SetValueIfNotNull("SITEID", propertyValue)

        Return dfi
    End Function

    ''' <summary>
    ''' Sends calls made through the base type to the same SetValues the constructors use.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        SetValues(dataFormItem)
    End Sub

#End Region


#Region " Constructors "


    Public Sub New()
        MyBase.New()
    End Sub


    ''' <summary>
    ''' If reply or its DataFormItem is Nothing, the instance keeps its default values. The request
    ''' argument is not read here.
    ''' </summary>
    Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
        MyBase.New()

        If (reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing) Then
            SetValues(reply.DataFormItem)
        End If
    End Sub

    ''' <summary>
    ''' A Nothing dfi leaves every property at its default, because SetValues returns at once.
    ''' </summary>
    Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        SetValues(dfi)
    End Sub

    ''' <summary>
    ''' The raw XML goes to the base class overload that takes a string.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
        MyBase.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

#End Region


    ''' <summary>
    ''' One row of the template permission list, holding ID, SYSTEMROLEID, NAME and GRANTORDENY.
    ''' </summary>
    Public NotInheritable Class TEMPLATEPERMISSIONS_DATAITEM


        Private _ID As System.Nullable(Of System.Guid)

        Public Property ID() As System.Nullable(Of System.Guid)
            Get
                Return _ID
            End Get
            Set(ByVal Value As System.Nullable(Of System.Guid))
                _ID = Value
            End Set
        End Property

        Private _SYSTEMROLEID As System.Nullable(Of System.Guid)

        Public Property SYSTEMROLEID() As System.Nullable(Of System.Guid)
            Get
                Return _SYSTEMROLEID
            End Get
            Set(ByVal Value As System.Nullable(Of System.Guid))
                _SYSTEMROLEID = Value
            End Set
        End Property

        Private _NAME As String

        Public Property NAME() As String
            Get
                Return _NAME
            End Get
            Set(ByVal Value As String)
                _NAME = Value
            End Set
        End Property

        ''' <summary>
        ''' GRANTORDENY is not nullable, so an item that never receives the key holds Denied (0).
        ''' </summary>
        Public Enum GRANTORDENYVALUES As Integer
            Value2 = 2
            Granted = 1
            Denied = 0
        End Enum

        Private _GRANTORDENY As TEMPLATEPERMISSIONS_DATAITEM.GRANTORDENYVALUES

        Public Property GRANTORDENY() As TEMPLATEPERMISSIONS_DATAITEM.GRANTORDENYVALUES
            Get
                Return _GRANTORDENY
            End Get
            Set(ByVal Value As TEMPLATEPERMISSIONS_DATAITEM.GRANTORDENYVALUES)
                _GRANTORDENY = Value
            End Set
        End Property


        ''' <summary>
        ''' dfi must not be Nothing, because there is no guard here. The outer SetValues passes only
        ''' entries taken from a list.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Dim propertyValue As Object = Nothing
            Dim fieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            Dim strVal As String = Nothing
            Dim guidVal As System.Guid


            guidVal = Nothing
            If (dfi.TryGetValueForPropertyAssignment("ID", guidVal)) Then
                Me.ID = guidVal
            End If

            guidVal = Nothing
            If (dfi.TryGetValueForPropertyAssignment("SYSTEMROLEID", guidVal)) Then
                Me.SYSTEMROLEID = guidVal
            End If

            strVal = Nothing
            If (dfi.TryGetValueForPropertyAssignment("NAME", strVal)) Then
                Me.NAME = strVal
            End If

            propertyValue = Nothing
            fieldValue = Nothing
            ' Enum.Parse matches names case-sensitively and throws ArgumentException for an
            ' unknown name. A numeric string outside the members, such as "7", is accepted and
            ' gives the undefined value 7.
            If (dfi.TryGetValue("GRANTORDENY", fieldValue)) Then
                If (fieldValue IsNot Nothing) Then
                    propertyValue = fieldValue.Value
                    If (propertyValue IsNot Nothing AndAlso propertyValue IsNot DBNull.Value) Then
                        ' A string is parsed as a member name or a number, so "Granted" and "1"
                        ' give Granted. Other values are cast straight to the enum.
                        If (TypeOf propertyValue Is String) Then
                            Me.GRANTORDENY = [Enum].Parse(GetType(TEMPLATEPERMISSIONS_DATAITEM.GRANTORDENYVALUES), CStr(propertyValue))
                        Else
                            Me.GRANTORDENY = CType(propertyValue, TEMPLATEPERMISSIONS_DATAITEM.GRANTORDENYVALUES)
                        End If
                    End If
                End If
            End If

        End Sub

        ''' <summary>
        ''' Writes ID, SYSTEMROLEID and GRANTORDENY. NAME is not written. The boxed enum is never
        ''' Nothing, so GRANTORDENY is always passed, as Denied if it was never set.
        ''' </summary>
        Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
            Dim propertyValue As Object = Nothing

            propertyValue = Nothing
            propertyValue = Me.ID
            dfi.SetValueIfNotNull("ID", propertyValue)

            propertyValue = Nothing
            propertyValue = Me.SYSTEMROLEID
            dfi.SetValueIfNotNull("SYSTEMROLEID", propertyValue)


            propertyValue = Nothing
            propertyValue = Me.GRANTORDENY
            dfi.SetValueIfNotNull("GRANTORDENY", propertyValue)


            Return dfi
        End Function

    End Class

    ''' <summary>
    ''' Same shape and rules as TEMPLATEPERMISSIONS_DATAITEM. Its GRANTORDENYVALUES is a separate
    ''' enum type, so values move between the two classes only with a cast.
    ''' </summary>
    Public NotInheritable Class CUSTOMIZEPERMISSIONS_DATAITEM


        Private _ID As System.Nullable(Of System.Guid)

        Public Property ID() As System.Nullable(Of System.Guid)
            Get
                Return _ID
            End Get
            Set(ByVal Value As System.Nullable(Of System.Guid))
                _ID = Value
            End Set
        End Property

        Private _SYSTEMROLEID As System.Nullable(Of System.Guid)

        Public Property SYSTEMROLEID() As System.Nullable(Of System.Guid)
            Get
                Return _SYSTEMROLEID
            End Get
            Set(ByVal Value As System.Nullable(Of System.Guid))
                _SYSTEMROLEID = Value
            End Set
        End Property

        Private _NAME As String

        Public Property NAME() As String
            Get
                Return _NAME
            End Get
            Set(ByVal Value As String)
                _NAME = Value
            End Set
        End Property

        Public Enum GRANTORDENYVALUES As Integer
            Value2 = 2
            Granted = 1
            Denied = 0
        End Enum

        Private _GRANTORDENY As CUSTOMIZEPERMISSIONS_DATAITEM.GRANTORDENYVALUES

        Public Property GRANTORDENY() As CUSTOMIZEPERMISSIONS_DATAITEM.GRANTORDENYVALUES
            Get
                Return _GRANTORDENY
            End Get
            Set(ByVal Value As CUSTOMIZEPERMISSIONS_DATAITEM.GRANTORDENYVALUES)
                _GRANTORDENY = Value
            End Set
        End Property


        ''' <summary>
        ''' dfi must not be Nothing. A key that is absent leaves its property unchanged.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Dim propertyValue As Object = Nothing
            Dim fieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            Dim strVal As String = Nothing
            Dim guidVal As System.Guid


            guidVal = Nothing
            If (dfi.TryGetValueForPropertyAssignment("ID", guidVal)) Then
                Me.ID = guidVal
            End If

            guidVal = Nothing
            If (dfi.TryGetValueForPropertyAssignment("SYSTEMROLEID", guidVal)) Then
                Me.SYSTEMROLEID = guidVal
            End If

            strVal = Nothing
            If (dfi.TryGetValueForPropertyAssignment("NAME", strVal)) Then
                Me.NAME = strVal
            End If

            propertyValue = Nothing
            fieldValue = Nothing
            If (dfi.TryGetValue("GRANTORDENY", fieldValue)) Then
                If (fieldValue IsNot Nothing) Then
                    propertyValue = fieldValue.Value
                    If (propertyValue IsNot Nothing AndAlso propertyValue IsNot DBNull.Value) Then
                        ' A string such as "Value2" or "2" is parsed and gives Value2.
                        If (TypeOf propertyValue Is String) Then
                            Me.GRANTORDENY = [Enum].Parse(GetType(CUSTOMIZEPERMISSIONS_DATAITEM.GRANTORDENYVALUES), CStr(propertyValue))
                        Else
                            Me.GRANTORDENY = CType(propertyValue, CUSTOMIZEPERMISSIONS_DATAITEM.GRANTORDENYVALUES)
                        End If
                    End If
                End If
            End If

        End Sub

        ''' <summary>
        ''' NAME is not written. GRANTORDENY is always passed because the boxed enum is never
        ''' Nothing.
        ''' </summary>
        Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
            Dim propertyValue As Object = Nothing

            propertyValue = Nothing
            propertyValue = Me.ID
            dfi.SetValueIfNotNull("ID", propertyValue)

            propertyValue = Nothing
            propertyValue = Me.SYSTEMROLEID
            dfi.SetValueIfNotNull("SYSTEMROLEID", propertyValue)


            propertyValue = Nothing
            propertyValue = Me.GRANTORDENY
            dfi.SetValueIfNotNull("GRANTORDENY", propertyValue)


            Return dfi
        End Function

    End Class

End Class

#End Region


End Namespace
