Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.AttributeCategory
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Partial Public NotInheritable Class AttributeCategoryEditForm

    ''' <summary>
    ''' Read by CreateLoadRequest and by AttributeCategoryEditFormData.DataFormInstanceID, so
    ''' loading and saving refer to the same form spec.
    ''' </summary>
    Private Shared ReadOnly _specId As Guid

    Private Sub New()
        ' This is not instantiated, rather the members are accessed in a static way.
    End Sub

    ''' <summary>
    ''' Provides static access to the data form spec ID.
    ''' </summary>
    ''' <value>The ID of this data form instance.</value>
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property

    ''' <summary>
    ''' Provides a load request for this data form.
    ''' </summary>
    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
        Return DataFormServices.CreateDataFormLoadRequest(provider, AttributeCategoryEditForm._specId)
    End Function

    ''' <summary>
    ''' Provides a shortcut to the LoadData method for this data form.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As AttributeCategoryEditFormData

        ' The request carries this form's spec ID first; the record ID is set before delegating to
        ' the request-based overload.
        Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
        request.RecordID = recordID

        Return LoadData(provider, request)

    End Function

    ''' <summary>
    ''' Provides a strongly-typed interface to loading data.
    ''' </summary>
    Public Shared Function LoadData( _
       ByVal provider As DorveTecWebServiceProvider, _
       ByVal request As ServiceProxy.DataFormLoadRequest) As AttributeCategoryEditFormData

        ' Both LoadData overloads end in this call.
        Return DataFormServices.GetFormData(Of AttributeCategoryEditFormData)(provider, request)

    End Function

End Class

<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Partial Public NotInheritable Class AttributeCategoryEditFormData
    Inherits EditFormData

#Region " Fields "

    ''' <summary>
    ''' Backing field for NAME; it is Nothing until set or loaded.
    ''' </summary>
    Private _NAME As String

#End Region

#Region " Constructors "

    Public Sub New()
        MyBase.New(Nothing)
    End Sub

    ''' <summary>
    ''' Creates a new instance of this class.
    ''' </summary>
    Friend Sub New(ByVal reply As  ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
        ' request must not be Nothing. Its RecordID is read before the reply is checked, so an
        ' empty reply still keeps the record ID.
        MyBase.New(request.RecordID)
        ' A missing reply or item leaves NAME as Nothing.
        If (Not reply Is Nothing AndAlso Not reply.DataFormItem Is Nothing) Then SetValues(reply.DataFormItem)
    End Sub

    ''' <summary>
    ''' Creates a new instance of this class.
    ''' </summary>
    ''' <param name="dfi">The data form item with which to instantiate the object.</param>
    Public Sub New(ByVal dfi As DataFormItem)
        ' A Nothing item leaves NAME unset instead of throwing.
        If Not dfi Is Nothing Then SetValues(dfi)
    End Sub

    ''' <summary>
    ''' Creates a new instance of this class.
    ''' </summary>
    ''' <param name="dataFormItemXml">The data form item with which to instantiate the object.</param>
    Public Sub New(ByVal dataFormItemXml As String)
        SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

#End Region

#Region " Form Properties "
    ''' <summary>
    ''' Category name
    ''' </summary>
    Public Property NAME() As String
        Get
            Return _NAME
        End Get
        Set(ByVal value As String)
            _NAME = value
        End Set
    End Property

#End Region

#Region " Standard Boilerplate Form Members "

    ''' <summary>
    ''' Provides the determined spec id for this data form instance.
    ''' </summary>
    ''' <value>Spec id for this data form instance.</value>
    Public Overrides ReadOnly Property DataFormInstanceID() As Guid
        Get
            Return AttributeCategoryEditForm.SpecId
        End Get
    End Property

    ''' <summary>
    ''' Provides a method to automatically return a data form item from
    ''' the values set within the object.
    ''' </summary>
    ''' <returns>The data form item for the current values set in the object.</returns>
    Public Overrides Function ToDataFormItem() As DataFormItem
        Return BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Performs the actual assignment of the supplied data form item to the
    ''' properties in the current form data qualifying.
    ''' </summary>
    ''' <param name="dfi">The data form item from which to set the property values of the object.</param>
    Friend Sub SetValues(ByVal dfi As DataFormItem)

        Dim value As Object = Nothing
        Dim dataFormFieldValue As DataFormFieldValue = Nothing

        Dim s As string = Nothing
        ' NAME is assigned only when the lookup succeeds, so a missing field keeps any earlier
        ' value.
        If dfi.TryGetValueForPropertyAssignment("NAME", s) Then NAME = s
        Dim dt As DateTime?

    End Sub

    Private Function BuildDataFormItemForSave() As DataFormItem

        Dim dataFormItem As New DataFormItem
        Dim value As Object = Nothing

        ' Add the field values here
        value = NAME
        ' Written under the same name SetValues reads, so saved and loaded items use one field
        ' name.
        dataFormItem.SetValueIfNotNull("NAME", value)

        Return dataFormItem

    End Function

    ''' <summary>
    ''' dataFormItem must not be Nothing, because SetValues reads it without a check.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
        SetValues(dataFormItem)
    End Sub

#End Region

End Class
End Namespace
