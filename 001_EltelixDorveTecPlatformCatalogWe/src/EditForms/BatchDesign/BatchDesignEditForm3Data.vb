' Holds the values of a batch design edit form as typed properties and converts them to and from
' the platform's DataFormItem field bag. Loading runs through SetValues, which is reached from the
' reply constructor, the DataFormItem constructor and the SetValuesFromDataFormItem override. Each
' key that is found replaces its property, and a key that is missing leaves the current value
' alone. Saving goes through ToDataFormItem, which builds a fresh DataFormItem each time. The two
' permission arrays hold nested row objects that parse and build their own DataFormItem in the
' same way, so the parent only loops over them.
Option Explicit On

#If TARGET_DB <> "INMEMORY" Then

Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.BatchDesign
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BatchDesignEditForm3Data
    Inherits EditFormData

    Private _NAME As String
    Private _DESCRIPTION As String
    Private _BATCHTYPECATALOGID As Nullable(Of Guid)
    Private _BATCHWORKFLOWID As Nullable(Of Guid)
    ''' <summary>
    ''' Backing field for the DATAFORMINSTANCEID key. It has its own name because DataFormInstanceID
    ''' is already used by the overridden property that returns the form's spec id.
    ''' </summary>
    Private _DATAFORMINSTANCEIDFIELD As Nullable(Of Guid)
    ''' <summary>
    ''' These are public fields, not properties. Each stays Nothing until a load finds its key with
    ''' a non-null value.
    ''' </summary>
    Public TEMPLATEPERMISSIONS As TEMPLATEPERMISSIONS_DATAITEM()
    Public CUSTOMIZEPERMISSIONS As CUSTOMIZEPERMISSIONS_DATAITEM()
    Private _BATCHFIELDS As String
    Private _BATCHSPEC As String
    Private _SITEID As Nullable(Of Guid)

    ''' <summary>
    ''' Creates a blank form with no record id. Every property starts at its default and nothing is
    ''' loaded.
    ''' </summary>
    Public Sub New()
        ' CStr(Nothing) gives the null a String type, so the base constructor that takes a string
        ' record id is chosen.
        MyBase.New(CStr(Nothing))
    End Sub

    ''' <summary>
    ''' Builds the form from a load reply and its request. The record id comes from the request and
    ''' the values come from the reply. If the reply or its item is missing, every property keeps
    ''' its default.
    ''' </summary>
    Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
        MyBase.New(request.RecordID)
        If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then SetValues(reply.DataFormItem)
    End Sub

    ''' <summary>
    ''' There is no MyBase.New call, so the base parameterless constructor runs first. A null item
    ''' leaves the form empty.
    ''' </summary>
    Public Sub New(ByVal dfi As DataFormItem)
        If dfi IsNot Nothing Then SetValues(dfi)
    End Sub

    ''' <summary>
    ''' Passes the XML text to the inherited SetValuesFromDataFormItem overload that takes a string.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
        Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    Public Property NAME() As String
        Get
            Return _NAME
        End Get
        Set(ByVal value As String)
            _NAME = value
        End Set
    End Property

    Public Property DESCRIPTION() As String
        Get
            Return _DESCRIPTION
        End Get
        Set(ByVal value As String)
            _DESCRIPTION = value
        End Set
    End Property

    Public Property BATCHTYPECATALOGID() As Nullable(Of Guid)
        Get
            Return _BATCHTYPECATALOGID
        End Get
        Set(ByVal value As Nullable(Of Guid))
            _BATCHTYPECATALOGID = value
        End Set
    End Property

    Public Property BATCHWORKFLOWID() As Nullable(Of Guid)
        Get
            Return _BATCHWORKFLOWID
        End Get
        Set(ByVal value As Nullable(Of Guid))
            _BATCHWORKFLOWID = value
        End Set
    End Property

    Public Property DATAFORMINSTANCEIDFIELD() As Nullable(Of Guid)
        Get
            Return _DATAFORMINSTANCEIDFIELD
        End Get
        Set(ByVal value As Nullable(Of Guid))
            _DATAFORMINSTANCEIDFIELD = value
        End Set
    End Property

    Public Property BATCHFIELDS() As String
        Get
            Return _BATCHFIELDS
        End Get
        Set(ByVal value As String)
            _BATCHFIELDS = value
        End Set
    End Property

    Public Property BATCHSPEC() As String
        Get
            Return _BATCHSPEC
        End Get
        Set(ByVal value As String)
            _BATCHSPEC = value
        End Set
    End Property

    Public Property SITEID() As Nullable(Of Guid)
        Get
            Return _SITEID
        End Get
        Set(ByVal value As Nullable(Of Guid))
            _SITEID = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the spec id exposed by BatchDesignEditForm3, not the DATAFORMINSTANCEID value loaded
    ''' into DATAFORMINSTANCEIDFIELD.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As Guid
        Get
            Return BatchDesignEditForm3.SpecId
        End Get
    End Property

    ''' <summary>
    ''' Base hook for saving. Each call builds a new item from the current property values.
    ''' </summary>
    Public Overrides Function ToDataFormItem() As DataFormItem
        Return BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Reads each known key from dfi. The locals are reset before each lookup, so a value from the
    ''' previous key cannot leak into the next one. A key that is absent leaves its property
    ''' unchanged, so calling this on a form that is already filled merges rather than replaces. For
    ''' example, a dfi holding only NAME changes NAME and keeps DESCRIPTION.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
        Dim fieldValue As DataFormFieldValue
        Dim guidValue As Guid
        Dim stringValue As String
        Dim value As Object = Nothing
        fieldValue = Nothing
        stringValue = Nothing

        stringValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("NAME", stringValue) Then
            NAME = stringValue
        End If

        stringValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", stringValue) Then
            DESCRIPTION = stringValue
        End If

        ' Guid results are assigned into Nullable(Of Guid) properties, so a key that is found
        ' always leaves its property with a value.
        guidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("BATCHTYPECATALOGID", guidValue) Then
            BATCHTYPECATALOGID = guidValue
        End If

        guidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("BATCHWORKFLOWID", guidValue) Then
            BATCHWORKFLOWID = guidValue
        End If

        guidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("DATAFORMINSTANCEID", guidValue) Then
            DATAFORMINSTANCEIDFIELD = guidValue
        End If

        ' The collection arrives as a field value whose Value has an Items list of DataFormItem
        ' rows. Nothing or DBNull at either level leaves TEMPLATEPERMISSIONS as it was. An empty
        ' Items list gives an empty array.
        value = Nothing
        fieldValue = Nothing
        If dfi.TryGetValue("TEMPLATEPERMISSIONS", fieldValue) Then
            If fieldValue IsNot Nothing Then
                value = fieldValue.Value
                If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                    ' This is late-bound member access on Object, which is allowed because Option
                    ' Strict is not on in this file. It throws at run time if the value has no
                    ' Items member.
                    value = value.Items
                    If value IsNot Nothing Then
                        Dim templatePermissionItems As New List(Of TEMPLATEPERMISSIONS_DATAITEM)
                        ' Each row parses itself through its own SetValues, and the array keeps
                        ' the row order of the source.
                        For Each item As DataFormItem In CType(value, IEnumerable)
                            Dim templatePermission As New TEMPLATEPERMISSIONS_DATAITEM()
                            templatePermission.SetValues(item)
                            templatePermissionItems.Add(templatePermission)
                        Next
                        value = templatePermissionItems.ToArray()
                        TEMPLATEPERMISSIONS = CType(value, TEMPLATEPERMISSIONS_DATAITEM())
                    End If
                End If
            End If
        End If

        value = Nothing
        fieldValue = Nothing
        ' Same pattern as the template permissions, filling CUSTOMIZEPERMISSIONS with customize
        ' rows.
        If dfi.TryGetValue("CUSTOMIZEPERMISSIONS", fieldValue) Then
            If fieldValue IsNot Nothing Then
                value = fieldValue.Value
                If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                    value = value.Items
                    If value IsNot Nothing Then
                        Dim customizePermissionItems As New List(Of CUSTOMIZEPERMISSIONS_DATAITEM)
                        For Each item As DataFormItem In CType(value, IEnumerable)
                            Dim customizePermission As New CUSTOMIZEPERMISSIONS_DATAITEM()
                            customizePermission.SetValues(item)
                            customizePermissionItems.Add(customizePermission)
                        Next
                        value = customizePermissionItems.ToArray()
                        CUSTOMIZEPERMISSIONS = CType(value, CUSTOMIZEPERMISSIONS_DATAITEM())
                    End If
                End If
            End If
        End If

        stringValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("BATCHFIELDS", stringValue) Then
            BATCHFIELDS = stringValue
        End If

        stringValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("BATCHSPEC", stringValue) Then
            BATCHSPEC = stringValue
        End If

        guidValue = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("SITEID", guidValue) Then
            SITEID = guidValue
        End If
    End Sub

    ''' <summary>
    ''' Builds the item that is sent on save. Each value is boxed into Object before it goes to
    ''' SetValueIfNotNull. A Nullable(Of Guid) with no value boxes to Nothing, so an unset
    ''' BATCHWORKFLOWID, for example, is passed as Nothing and not as a Guid.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataFormItem
        Dim dfi As New DataFormItem()
        Dim value As Object = Nothing

        value = NAME
        dfi.SetValueIfNotNull("NAME", value)
        value = DESCRIPTION
        dfi.SetValueIfNotNull("DESCRIPTION", value)
        value = BATCHWORKFLOWID
        dfi.SetValueIfNotNull("BATCHWORKFLOWID", value)

        ' Each permission row is turned back into its own DataFormItem, and the key receives an
        ' array of them. When the array is Nothing, Nothing is passed for the key.
        value = TEMPLATEPERMISSIONS
        If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
            Dim templatePermissionItems As New List(Of DataFormItem)
            For Each templatePermission As TEMPLATEPERMISSIONS_DATAITEM In CType(value, IEnumerable)
                Dim item As DataFormItem = templatePermission.BuildDataFormItemForSave()
                templatePermissionItems.Add(item)
            Next
            value = templatePermissionItems.ToArray()
        End If
        dfi.SetValueIfNotNull("TEMPLATEPERMISSIONS", value)

        ' Same conversion for the customize rows.
        value = CUSTOMIZEPERMISSIONS
        If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
            Dim customizePermissionItems As New List(Of DataFormItem)
            For Each customizePermission As CUSTOMIZEPERMISSIONS_DATAITEM In CType(value, IEnumerable)
                Dim item As DataFormItem = customizePermission.BuildDataFormItemForSave()
                customizePermissionItems.Add(item)
            Next
            value = customizePermissionItems.ToArray()
        End If
        dfi.SetValueIfNotNull("CUSTOMIZEPERMISSIONS", value)

        value = BATCHFIELDS
        dfi.SetValueIfNotNull("BATCHFIELDS", value)
        value = SITEID
        dfi.SetValueIfNotNull("SITEID", value)
        Return dfi
    End Function

    ''' <summary>
    ''' Override of the base load hook. It shares SetValues, so the same merge rules apply.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
        SetValues(dataFormItem)
    End Sub

    ''' <summary>
    ''' One row of the template permission list: a role and whether it is granted or denied. The
    ''' parent creates these rows in SetValues and asks each one for its save item.
    ''' </summary>
    Public NotInheritable Class TEMPLATEPERMISSIONS_DATAITEM

        Private _ID As Nullable(Of Guid)
        Private _SYSTEMROLEID As Nullable(Of Guid)
        Private _NAME As String
        ''' <summary>
        ''' An enum field starts at 0, which is Denied. A row whose GRANTORDENY is missing or null
        ''' therefore stays Denied.
        ''' </summary>
        Private _GRANTORDENY As GRANTORDENYVALUES

        Public Property ID() As Nullable(Of Guid)
            Get
                Return _ID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _ID = value
            End Set
        End Property

        Public Property SYSTEMROLEID() As Nullable(Of Guid)
            Get
                Return _SYSTEMROLEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _SYSTEMROLEID = value
            End Set
        End Property

        Public Property NAME() As String
            Get
                Return _NAME
            End Get
            Set(ByVal value As String)
                _NAME = value
            End Set
        End Property

        Public Property GRANTORDENY() As GRANTORDENYVALUES
            Get
                Return _GRANTORDENY
            End Get
            Set(ByVal value As GRANTORDENYVALUES)
                _GRANTORDENY = value
            End Set
        End Property

        ''' <summary>
        ''' Reads one row's ID, SYSTEMROLEID, NAME and GRANTORDENY. As in the parent, a missing key
        ''' leaves its property unchanged.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            Dim fieldValue As DataFormFieldValue
            Dim guidValue As Guid
            Dim stringValue As String
            Dim value As Object = Nothing
            fieldValue = Nothing
            stringValue = Nothing

            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                ID = guidValue
            End If

            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SYSTEMROLEID", guidValue) Then
                SYSTEMROLEID = guidValue
            End If

            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("NAME", stringValue) Then
                NAME = stringValue
            End If

            value = Nothing
            fieldValue = Nothing
            If dfi.TryGetValue("GRANTORDENY", fieldValue) Then
                If fieldValue IsNot Nothing Then
                    value = fieldValue.Value
                    If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                        ' A text value such as "Granted" or "1" is parsed, giving Granted. The
                        ' number is not checked against the enum, so "5" is stored as an
                        ' undefined value.
                        If TypeOf value Is String Then
                            GRANTORDENY = CType([Enum].Parse(GetType(GRANTORDENYVALUES), CStr(value)), GRANTORDENYVALUES)
                        Else
                            ' A value that is not text is converted straight to the enum, so a
                            ' boxed 1 becomes Granted.
                            GRANTORDENY = CType(value, GRANTORDENYVALUES)
                        End If
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' Builds the row's save item from ID, SYSTEMROLEID and GRANTORDENY. An enum boxes to a
        ''' non-null value, so GRANTORDENY is always passed, for example as 0 for a row that was
        ''' never given a value.
        ''' </summary>
        Friend Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As New DataFormItem()
            Dim value As Object = Nothing

            value = ID
            dfi.SetValueIfNotNull("ID", value)
            value = SYSTEMROLEID
            dfi.SetValueIfNotNull("SYSTEMROLEID", value)
            value = GRANTORDENY
            dfi.SetValueIfNotNull("GRANTORDENY", value)
            Return dfi
        End Function

        ''' <summary>
        ''' The stored values are the integers shown. A number given as text, such as "2", parses to
        ''' the member with that value.
        ''' </summary>
        Public Enum GRANTORDENYVALUES As Integer
            Denied = 0
            Granted = 1
            Value2 = 2
        End Enum

    End Class

    ''' <summary>
    ''' One row of the customize permission list, read and built the same way as the template row.
    ''' It has its own nested enum type, so the two GRANTORDENY types cannot be swapped without a
    ''' conversion.
    ''' </summary>
    Public NotInheritable Class CUSTOMIZEPERMISSIONS_DATAITEM

        Private _ID As Nullable(Of Guid)
        Private _SYSTEMROLEID As Nullable(Of Guid)
        Private _NAME As String
        ''' <summary>
        ''' Starts at 0, which is Denied, until a load sets it.
        ''' </summary>
        Private _GRANTORDENY As GRANTORDENYVALUES

        Public Property ID() As Nullable(Of Guid)
            Get
                Return _ID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _ID = value
            End Set
        End Property

        Public Property SYSTEMROLEID() As Nullable(Of Guid)
            Get
                Return _SYSTEMROLEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _SYSTEMROLEID = value
            End Set
        End Property

        Public Property NAME() As String
            Get
                Return _NAME
            End Get
            Set(ByVal value As String)
                _NAME = value
            End Set
        End Property

        Public Property GRANTORDENY() As GRANTORDENYVALUES
            Get
                Return _GRANTORDENY
            End Get
            Set(ByVal value As GRANTORDENYVALUES)
                _GRANTORDENY = value
            End Set
        End Property

        ''' <summary>
        ''' Reads one customize row. A missing key leaves its property unchanged.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            Dim fieldValue As DataFormFieldValue
            Dim guidValue As Guid
            Dim stringValue As String
            Dim value As Object = Nothing
            fieldValue = Nothing
            stringValue = Nothing

            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                ID = guidValue
            End If

            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SYSTEMROLEID", guidValue) Then
                SYSTEMROLEID = guidValue
            End If

            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("NAME", stringValue) Then
                NAME = stringValue
            End If

            value = Nothing
            fieldValue = Nothing
            If dfi.TryGetValue("GRANTORDENY", fieldValue) Then
                If fieldValue IsNot Nothing Then
                    value = fieldValue.Value
                    If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
                        If TypeOf value Is String Then
                            ' Same parsing as the template rows: text is parsed as a member name
                            ' or a number and the range is not checked.
                            GRANTORDENY = CType([Enum].Parse(GetType(GRANTORDENYVALUES), CStr(value)), GRANTORDENYVALUES)
                        Else
                            ' A boxed number is converted directly to the enum.
                            GRANTORDENY = CType(value, GRANTORDENYVALUES)
                        End If
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' Writes ID, SYSTEMROLEID and GRANTORDENY. The enum boxes to a non-null value, so it is
        ''' passed even when it was never set.
        ''' </summary>
        Friend Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As New DataFormItem()
            Dim value As Object = Nothing

            value = ID
            dfi.SetValueIfNotNull("ID", value)
            value = SYSTEMROLEID
            dfi.SetValueIfNotNull("SYSTEMROLEID", value)
            value = GRANTORDENY
            dfi.SetValueIfNotNull("GRANTORDENY", value)
            Return dfi
        End Function

        ''' <summary>
        ''' Uses the same integer values as the template row's enum.
        ''' </summary>
        Public Enum GRANTORDENYVALUES As Integer
            Denied = 0
            Granted = 1
            Value2 = 2
        End Enum

    End Class

End Class
End Namespace

#End If
