' Holds the values of an export process add form: two optional query ids, a name and a
' description. It converts them to and from the platform's DataFormItem. Every data-taking
' constructor and the SetValuesFromDataFormItem override end in SetValues, which copies only the
' fields the item supplies. ToDataFormItem builds a new item from the current properties for
' saving. DataFormInstanceID ties the data to the spec id exposed by ExportProcessAddForm, whose
' LoadData returns this type.
Namespace AddForms.ExportProcess
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ExportProcessAddFormData
    Inherits Eltelix.DorveTec.WebAPI.AddFormData

    '*
    '* Constructors
    '*
    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' A reply of Nothing, or a reply with no DataFormItem, leaves all four properties unset
    ''' instead of failing.
    ''' </summary>
    Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
        MyBase.New
         If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
            SetValues(reply.DataFormItem)
        End If
    End Sub

    Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        MyBase.New
        SetValues(dfi)
    End Sub

    ''' <summary>
    ''' Passes the raw XML to the inherited string overload, because this class declares just the
    ''' DataFormItem overload.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
        MyBase.New
        SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    '*
    '* Public properties
    '*
    Private _ADHOCQUERYID As System.Nullable(Of System.Guid)
    Public Property ADHOCQUERYID() As System.Nullable(Of System.Guid)
        Get
            Return _ADHOCQUERYID
        End Get
        Set(ByVal value As System.Nullable(Of System.Guid))
            Me._ADHOCQUERYID = value
        End Set
    End Property

    Private _SMARTQUERYINSTANCEID As System.Nullable(Of System.Guid)
    Public Property SMARTQUERYINSTANCEID() As System.Nullable(Of System.Guid)
        Get
            Return _SMARTQUERYINSTANCEID
        End Get
        Set(ByVal value As System.Nullable(Of System.Guid))
            Me._SMARTQUERYINSTANCEID = value
        End Set
    End Property

    Private _NAME As String
    Public Property NAME() As String
        Get
            Return _NAME
        End Get
        Set(ByVal value As String)
            Me._NAME = value
        End Set
    End Property

    Private _DESCRIPTION As String
    Public Property DESCRIPTION() As String
        Get
            Return _DESCRIPTION
        End Get
        Set(ByVal value As String)
            Me._DESCRIPTION = value
        End Set
    End Property

    '*
    '* Methods
    '*
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
        Get
            Return ExportProcessAddForm.SpecId
        End Get
    End Property

    Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Return BuildDataFormItemForSave
    End Function

    ''' <summary>
    ''' A property changes only when TryGetValueForPropertyAssignment returns True, so a field the
    ''' item leaves out keeps its current value. Passing Nothing returns before anything changes.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        If dfi Is Nothing Then
            Return
        End If

        Dim value = Nothing
        Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing

        Dim strValue As String = Nothing
        Dim guidValue As System.Guid
        Dim nullableDateTimeValue As System.Nullable(Of System.DateTime)

        ' Each query id is read as a plain Guid and widened to a Nullable, so a successful read
        ' always leaves that property with a value. The holder is reset before each call so the
        ' second id does not start from the first.
        guidValue = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ADHOCQUERYID", guidValue) Then
            Me.ADHOCQUERYID = CType(guidValue, System.Nullable(Of System.Guid))
        End If
        guidValue = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("SMARTQUERYINSTANCEID", guidValue) Then
            Me.SMARTQUERYINSTANCEID = CType(guidValue, System.Nullable(Of System.Guid))
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("NAME", strValue) Then
            Me.NAME = strValue
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", strValue) Then
            Me.DESCRIPTION = strValue
        End If

    End Sub

    ''' <summary>
    ''' Builds a fresh item on each call. Each value is boxed as Object, so an unset query id or a
    ''' Nothing string reaches SetValueIfNotNull as Nothing.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim value = Nothing
        value = Me.ADHOCQUERYID
        dfi.SetValueIfNotNull("ADHOCQUERYID", value)
        value = Me.SMARTQUERYINSTANCEID
        dfi.SetValueIfNotNull("SMARTQUERYINSTANCEID", value)
        value = Me.NAME
        dfi.SetValueIfNotNull("NAME", value)
        value = Me.DESCRIPTION
        dfi.SetValueIfNotNull("DESCRIPTION", value)

        Return dfi
    End Function

    ''' <summary>
    ''' Routes the base class's item-loading entry point to SetValues, so it behaves the same as the
    ''' constructors.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        SetValues(dataFormItem)
    End Sub

End Class
End Namespace
