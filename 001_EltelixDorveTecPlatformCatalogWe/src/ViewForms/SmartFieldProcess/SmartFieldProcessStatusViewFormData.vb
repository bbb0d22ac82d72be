Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.SmartFieldProcess

''' <summary>
'''Form data for the smart field process smart field processStatus form
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Partial Public NotInheritable Class SmartFieldProcessStatusViewFormData
    Inherits ViewFormData

    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1034:NestedTypesShouldNotBeVisible")> _
    Partial Public NotInheritable Class FieldNames
        <System.Obsolete("This class was not intended to be public and will be removed soon.")> _
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Each constant is the key that SetValues looks up. It must equal the form's field ID, or
        ''' its property silently stays Nothing.
        ''' </summary>
        Public Const NAME As String = "NAME"
        Public Const BUSINESSPROCESSCATALOGID As String = "BUSINESSPROCESSCATALOGID"
        Public Const PARAMETERSETID As String = "PARAMETERSETID"
        Public Const SYSTEMFIELD As String = "SYSTEMFIELD"
    End Class

    Private _NAME As String
    Private _BUSINESSPROCESSCATALOGID As Guid?
    Private _PARAMETERSETID As Guid?
    ''' <summary>
    ''' The IDs and the flag are nullable so that a missing field reads as Nothing rather than
    ''' Guid.Empty or False.
    ''' </summary>
    Private _SYSTEMFIELD As Boolean?

    Public Property NAME() As String
        Get
            Return _NAME
        End Get
        Set(ByVal value As String)
            _NAME = value
        End Set
    End Property

    Public Property BUSINESSPROCESSCATALOGID() As Guid?
        Get
            Return _BUSINESSPROCESSCATALOGID
        End Get
        Set(ByVal value As Guid?)
            _BUSINESSPROCESSCATALOGID = value
        End Set
    End Property

    Public Property PARAMETERSETID() As Guid?
        Get
            Return _PARAMETERSETID
        End Get
        Set(ByVal value As Guid?)
            _PARAMETERSETID = value
        End Set
    End Property

    Public Property SYSTEMFIELD() As Boolean?
        Get
            Return _SYSTEMFIELD
        End Get
        Set(ByVal value As Boolean?)
            _SYSTEMFIELD = value
        End Set
    End Property

    ''' <summary>
    ''' Initializes a new instance of the <see cref="SmartFieldProcessStatusViewFormData"/> class.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the <see cref="SmartFieldProcessStatusViewFormData"/> class.
    ''' </summary>
    ''' <param name="reply">Loads values from a <see cref="DataFormLoadReply"/>.</param>
    Public Sub New(ByVal reply As DataFormLoadReply)
        ' A Nothing reply or a reply without an item gives an instance whose properties are all
        ' Nothing, and no error is raised.
        If (reply IsNot Nothing) AndAlso (reply.DataFormItem IsNot Nothing) Then
            SetValues(reply.DataFormItem)
        End If
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the <see cref="SmartFieldProcessStatusViewFormData"/> class.
    ''' </summary>
    ''' <param name="dataFormItemXml">Loads values from an XML string on a <see cref="DataFormLoadReply"/>.</param>
    Public Sub New(ByVal dataFormItemXml As String)
        ' This calls the inherited overload that takes a string; the DataFormItem override below
        ' is a different overload.
        SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    ''' <summary>
    ''' Gets the data form spec ID associated with this form data.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As Guid
        Get
            ' This returns the same ID that SmartFieldProcessStatusViewForm uses for its requests.
            Return SmartFieldProcessStatusViewForm.SpecId
        End Get
    End Property

    ''' <summary>
    ''' A property changes only when its lookup succeeds. Fields the item lacks keep their current
    ''' values.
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

        ' t_guid is reset to Guid.Empty before each ID lookup, so PARAMETERSETID cannot inherit
        ' BUSINESSPROCESSCATALOGID's value through the shared variable.
        t_guid = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment(FieldNames.BUSINESSPROCESSCATALOGID, t_guid) Then
            Me.BUSINESSPROCESSCATALOGID = t_guid
        End If

        t_guid = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment(FieldNames.PARAMETERSETID, t_guid) Then
            Me.PARAMETERSETID = t_guid
        End If

        ' SYSTEMFIELD becomes True or False on a successful read and stays Nothing only if the
        ' lookup fails.
        Dim tmp_SYSTEMFIELD As Boolean = False
        If dfi.TryGetValueForPropertyAssignment(FieldNames.SYSTEMFIELD, tmp_SYSTEMFIELD) Then
            Me.SYSTEMFIELD = tmp_SYSTEMFIELD
        End If

        ' This is called after all fields are set. It has no effect unless another partial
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
