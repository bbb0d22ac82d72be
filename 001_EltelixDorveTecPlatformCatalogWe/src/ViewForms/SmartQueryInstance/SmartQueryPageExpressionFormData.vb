Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.SmartQueryInstance

''' <summary>
'''Form data for the smart query instance smart query page expression form
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Partial Public NotInheritable Class SmartQueryPageExpressionFormData
    Inherits ViewFormData

    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1034:NestedTypesShouldNotBeVisible")> _
    Partial Public NotInheritable Class FieldNames
        <System.Obsolete("This class was not intended to be public and will be removed soon.")> _
        Public Sub New()
        End Sub

        ''' <summary>
        ''' These keys are looked up in SetValues and must equal the form's field IDs. A mismatched
        ''' key leaves its property Nothing.
        ''' </summary>
        Public Const NAME As String = "NAME"
        Public Const RECORDTYPEID As String = "RECORDTYPEID"
        Public Const PRIMARYKEYFIELD As String = "PRIMARYKEYFIELD"
        Public Const ISBROWSABLE As String = "ISBROWSABLE"
        Public Const OWNERID As String = "OWNERID"
        Public Const OTHERSCANMODIFY As String = "OTHERSCANMODIFY"
    End Class

    Private _NAME As String
    ''' <summary>
    ''' The IDs and flags are nullable so that an omitted field reads as Nothing, not Guid.Empty or
    ''' False.
    ''' </summary>
    Private _RECORDTYPEID As Guid?
    Private _PRIMARYKEYFIELD As String
    Private _ISBROWSABLE As Boolean?
    Private _OWNERID As Guid?
    Private _OTHERSCANMODIFY As Boolean?

    Public Property NAME() As String
        Get
            Return _NAME
        End Get
        Set(ByVal value As String)
            _NAME = value
        End Set
    End Property

    Public Property RECORDTYPEID() As Guid?
        Get
            Return _RECORDTYPEID
        End Get
        Set(ByVal value As Guid?)
            _RECORDTYPEID = value
        End Set
    End Property

    Public Property PRIMARYKEYFIELD() As String
        Get
            Return _PRIMARYKEYFIELD
        End Get
        Set(ByVal value As String)
            _PRIMARYKEYFIELD = value
        End Set
    End Property

    Public Property ISBROWSABLE() As Boolean?
        Get
            Return _ISBROWSABLE
        End Get
        Set(ByVal value As Boolean?)
            _ISBROWSABLE = value
        End Set
    End Property

    Public Property OWNERID() As Guid?
        Get
            Return _OWNERID
        End Get
        Set(ByVal value As Guid?)
            _OWNERID = value
        End Set
    End Property

    Public Property OTHERSCANMODIFY() As Boolean?
        Get
            Return _OTHERSCANMODIFY
        End Get
        Set(ByVal value As Boolean?)
            _OTHERSCANMODIFY = value
        End Set
    End Property

    ''' <summary>
    ''' Initializes a new instance of the <see cref="SmartQueryPageExpressionFormData"/> class.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the <see cref="SmartQueryPageExpressionFormData"/> class.
    ''' </summary>
    ''' <param name="reply">Loads values from a <see cref="DataFormLoadReply"/>.</param>
    Public Sub New(ByVal reply As DataFormLoadReply)
        ' A Nothing reply or a reply without an item leaves every property Nothing and raises no
        ' error.
        If (reply IsNot Nothing) AndAlso (reply.DataFormItem IsNot Nothing) Then
            SetValues(reply.DataFormItem)
        End If
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the <see cref="SmartQueryPageExpressionFormData"/> class.
    ''' </summary>
    ''' <param name="dataFormItemXml">Loads values from an XML string on a <see cref="DataFormLoadReply"/>.</param>
    Public Sub New(ByVal dataFormItemXml As String)
        ' This routes to the inherited overload that takes a string, not the DataFormItem
        ' override.
        SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    ''' <summary>
    ''' Gets the data form spec ID associated with this form data.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As Guid
        Get
            ' This returns the same ID that SmartQueryPageExpressionForm uses when it creates
            ' requests.
            Return SmartQueryPageExpressionForm.SpecId
        End Get
    End Property

    ''' <summary>
    ''' A property is assigned only when its lookup succeeds. Reusing an instance keeps values for
    ''' fields the new item lacks.
    ''' </summary>
    Friend Overloads Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)

        Dim val As Object = Nothing
        Dim t_dfv As DataFormFieldValue = Nothing
        Dim t_guid As Guid = Nothing
        Dim t_id As String = Nothing

        'initialize all properties that are non-string, so we can use them in TryGetValue below

        'Loop through each of the properties defined in the XML spec designer and use the 
        'TryGetValueForPropertyAssignment method on the DataFormItem to set the property values.

        'if the property is not a string use its type to create a new object in the TryGetValueForPropertyAssignment method.

        t_id = Nothing
        If dfi.TryGetValueForPropertyAssignment(FieldNames.NAME, t_id) Then
            Me.NAME = t_id
        End If

        ' t_guid is shared with OWNERID and is reset before each lookup so neither ID can pick up
        ' the other's value.
        t_guid = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment(FieldNames.RECORDTYPEID, t_guid) Then
            Me.RECORDTYPEID = t_guid
        End If

        t_id = Nothing
        If dfi.TryGetValueForPropertyAssignment(FieldNames.PRIMARYKEYFIELD, t_id) Then
            Me.PRIMARYKEYFIELD = t_id
        End If

        ' This must be a plain Boolean to be read into. ISBROWSABLE becomes True or False on
        ' success and stays Nothing only on a failed lookup.
        Dim tmp_ISBROWSABLE As Boolean = False
        If dfi.TryGetValueForPropertyAssignment(FieldNames.ISBROWSABLE, tmp_ISBROWSABLE) Then
            Me.ISBROWSABLE = tmp_ISBROWSABLE
        End If

        ' The reset to Guid.Empty means a successful read that writes nothing gives Guid.Empty
        ' rather than RECORDTYPEID's value.
        t_guid = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment(FieldNames.OWNERID, t_guid) Then
            Me.OWNERID = t_guid
        End If

        Dim tmp_OTHERSCANMODIFY As Boolean = False
        If dfi.TryGetValueForPropertyAssignment(FieldNames.OTHERSCANMODIFY, tmp_OTHERSCANMODIFY) Then
            Me.OTHERSCANMODIFY = tmp_OTHERSCANMODIFY
        End If

        ' This runs after all six fields are set and does nothing unless another partial
        ' declaration implements it.
        OnAfterSetValues(dfi)
    End Sub

    Partial Private Sub OnAfterSetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
    End Sub

    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
        SetValues(dataFormItem)
    End Sub
End Class

End Namespace
