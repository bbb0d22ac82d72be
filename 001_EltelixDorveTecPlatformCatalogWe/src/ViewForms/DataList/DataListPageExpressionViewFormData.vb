Namespace ViewForms.DataList
''' <summary>
''' Typed result of the Data List Page Expression form; absent or unreadable fields leave their
''' properties at Nothing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class DataListPageExpressionViewFormData
    Inherits Eltelix.DorveTec.WebAPI.ViewFormData


    Public Property NAME As String
    ''' <summary>
    ''' Boolean? keeps a field that was not returned (Nothing) apart from False.
    ''' </summary>
    Public Property HASFILTERS As Boolean?
    Public Property ISUSERDEFINED As Boolean?

    ''' <summary>
    '''  Creates a new instance of this data object.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    '''  Creates a new instance of this data object.
    ''' </summary>
    Public Sub New(ByVal reply As WebAPI.ServiceProxy.DataFormLoadReply)
        MyBase.New()

        ' A missing reply or form item leaves all three properties at Nothing without raising an
        ' error.
        If Not reply Is Nothing AndAlso Not reply.DataFormItem Is Nothing Then
            SetValues(reply.DataFormItem)
        End If
    End Sub
    ''' <summary>
    '''  Creates a new instance of this data object.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
        MyBase.New()

        SetValuesFromDataFormItem(dataFormItemXml)
    End Sub
    ''' <summary>
    '''  Gets this data form's instance ID. The instance ID is always equal to the view, edit, or add form's spec ID.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
        Get
            ' Must match the spec ID the form class sends, since both name the same server form.
            Return DataListPageExpressionViewForm.SpecId
        End Get
    End Property

    ''' <summary>
    ''' Looks up fields by exact name; a property changes only when its lookup succeeds.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)

        Dim value As Object = Nothing
        Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing

        ' Strongly typed variables to be initialized and passed to the appropriate 
        ' TryGetValue method for each datatype.
        Dim dfiValueAsBoolean As System.Boolean
        Dim dfiValueAsDateTime As System.Nullable(Of System.DateTime)
        Dim dfiValueAsGuid As System.Guid
        Dim dfiValueAsString As System.String

        dffv = Nothing
        dfiValueAsString = Nothing
        dfiValueAsDateTime = Nothing
        dfiValueAsBoolean = Nothing
        dfiValueAsGuid = Nothing

        dfiValueAsString = Nothing

        If dfi.TryGetValueForPropertyAssignment("NAME", dfiValueAsString) Then
            Me.NAME = dfiValueAsString
        End If
        dfiValueAsBoolean = Nothing

        If dfi.TryGetValueForPropertyAssignment("HASFILTERS", dfiValueAsBoolean) Then
            Me.HASFILTERS = dfiValueAsBoolean
        End If
        dfiValueAsBoolean = Nothing

        If dfi.TryGetValueForPropertyAssignment("ISUSERDEFINED", dfiValueAsBoolean) Then
            Me.ISUSERDEFINED = dfiValueAsBoolean
        End If
        dfiValueAsBoolean = Nothing

    End Sub
    ''' <summary>
    '''  Sets the values of the data by extracting the values of the fields with matching names from the specified XMl.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        ' Lets base-class loading reuse SetValues.
        SetValues(dataFormItem)
    End Sub
End Class
End Namespace
