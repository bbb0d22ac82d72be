Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.BatchDesign
''' <summary>
''' Edit form data for the second batch design form: loads field values from a DataFormItem through
''' SetValues and builds the item to save through BuildDataFormItemForSave.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BatchDesignEditForm2Data
    Inherits EditFormData

    ''' <summary>
    ''' Backing fields for the four form values. The properties below read and write them with no
    ''' checks, so SetValues and BuildDataFormItemForSave see exactly what was last assigned.
    ''' </summary>
    Private _NAME As String
    Private _DESCRIPTION As String
    Private _BATCHWORKFLOWID As Nullable(Of Guid)
    Private _BATCHFIELDS As String

    Public Sub New()
        ' CStr gives the Nothing a String type, so overload resolution binds it to a String
        ' parameter of the base constructor.
        MyBase.New(CStr(Nothing))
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

    Public Property BATCHWORKFLOWID() As Nullable(Of Guid)
        Get
            Return _BATCHWORKFLOWID
        End Get
        Set(ByVal value As Nullable(Of Guid))
            _BATCHWORKFLOWID = value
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

    Public Overrides ReadOnly Property DataFormInstanceID() As Guid
        Get
            ' Reads the spec ID shared by BatchDesignEditForm2 rather than a value held on this
            ' instance, so every instance reports the same ID.
            Return BatchDesignEditForm2.SpecId
        End Get
    End Property

    Public Overrides Function ToDataFormItem() As DataFormItem
        Return BuildDataFormItemForSave()
    End Function

    Friend Sub SetValues(ByVal dfi As DataFormItem)
        Dim guidValue As Guid
        Dim stringValue As String

        stringValue = Nothing
        ' A property is assigned only when the lookup returns True. A field missing from dfi
        ' therefore leaves the property at its current value instead of clearing it.
        If dfi.TryGetValueForPropertyAssignment("NAME", stringValue) Then
            NAME = stringValue
        End If

        stringValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", stringValue) Then
            DESCRIPTION = stringValue
        End If

        guidValue = Guid.Empty
        ' The value is read into a plain Guid and then widened to Nullable(Of Guid), so a found
        ' value always gives HasValue True.
        If dfi.TryGetValueForPropertyAssignment("BATCHWORKFLOWID", guidValue) Then
            BATCHWORKFLOWID = guidValue
        End If

        stringValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("BATCHFIELDS", stringValue) Then
            BATCHFIELDS = stringValue
        End If
    End Sub

    Private Function BuildDataFormItemForSave() As DataFormItem
        ' Builds a new item each time instead of editing a loaded one. The shared Object variable
        ' boxes each value before the call, and BATCHWORKFLOWID with no value boxes to Nothing.
        Dim dfi As New DataFormItem()
        Dim value As Object = Nothing

        value = NAME
        dfi.SetValueIfNotNull("NAME", value)
        value = DESCRIPTION
        dfi.SetValueIfNotNull("DESCRIPTION", value)
        value = BATCHWORKFLOWID
        dfi.SetValueIfNotNull("BATCHWORKFLOWID", value)
        value = BATCHFIELDS
        dfi.SetValueIfNotNull("BATCHFIELDS", value)
        Return dfi
    End Function

    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
        ' Sends external callers through the same Friend SetValues path that code in this assembly
        ' uses.
        SetValues(dataFormItem)
    End Sub

End Class
End Namespace
