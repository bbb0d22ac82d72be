Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.AttributeCategory
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Partial Public NotInheritable Class AttributeCategoryEditForm2

    ''' <summary>
    ''' Read by CreateLoadRequest and by AttributeCategoryEditForm2Data.DataFormInstanceID, so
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
        Return DataFormServices.CreateDataFormLoadRequest(provider, AttributeCategoryEditForm2._specId)
    End Function

    ''' <summary>
    ''' Provides a shortcut to the LoadData method for this data form.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As AttributeCategoryEditForm2Data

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
       ByVal request As ServiceProxy.DataFormLoadRequest) As AttributeCategoryEditForm2Data

        ' Both LoadData overloads end in this call.
        Return DataFormServices.GetFormData(Of AttributeCategoryEditForm2Data)(provider, request)

    End Function

End Class

<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Partial Public NotInheritable Class AttributeCategoryEditForm2Data
    Inherits EditFormData

#Region " Fields "

    Private _NAME As String
    ''' <summary>
    ''' Nullable, so an unset group stays Nothing and is distinct from any Guid value.
    ''' </summary>
    Private _ATTRIBUTEGROUPCODEID As Nullable(Of Guid)
    Private _CONSTITUENTSEARCHLISTCATALOGID As Nullable(Of Guid)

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
        ' A missing reply or item leaves all three properties as Nothing.
        If (Not reply Is Nothing AndAlso Not reply.DataFormItem Is Nothing) Then SetValues(reply.DataFormItem)
    End Sub

    ''' <summary>
    ''' Creates a new instance of this class.
    ''' </summary>
    ''' <param name="dfi">The data form item with which to instantiate the object.</param>
    Public Sub New(ByVal dfi As DataFormItem)
        ' A Nothing item leaves every property unset instead of throwing.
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

    ''' <summary>
    ''' Highest level grouping of categories
    ''' </summary>
    Public Property ATTRIBUTEGROUPCODEID() As Nullable(Of Guid)
        Get
            Return _ATTRIBUTEGROUPCODEID
        End Get
        Set(ByVal value As Nullable(Of Guid))
            _ATTRIBUTEGROUPCODEID = value
        End Set
    End Property

    ''' <summary>
    ''' Option list to be used when viewing a fundraiser's constituent search results
    ''' </summary>
    Public Property CONSTITUENTSEARCHLISTCATALOGID() As Nullable(Of Guid)
        Get
            Return _CONSTITUENTSEARCHLISTCATALOGID
        End Get
        Set(ByVal value As Nullable(Of Guid))
            _CONSTITUENTSEARCHLISTCATALOGID = value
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
            Return AttributeCategoryEditForm2.SpecId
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
        ' Each property is assigned only when its lookup succeeds, so a field missing from the
        ' item keeps that property's earlier value.
        If dfi.TryGetValueForPropertyAssignment("NAME", s) Then
            NAME = s
        End If
        ' One Guid variable serves both Guid fields. Each lookup decides on its own whether its
        ' property is assigned.
        Dim g As Guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ATTRIBUTEGROUPCODEID", g) Then
            ATTRIBUTEGROUPCODEID = g
        End If
        g = Guid.Empty
        ' A successful lookup for the first field does not affect this one;
        ' CONSTITUENTSEARCHLISTCATALOGID changes only when its own field is found.
        If dfi.TryGetValueForPropertyAssignment("CONSTITUENTSEARCHLISTCATALOGID", g) Then
            CONSTITUENTSEARCHLISTCATALOGID = g
        End If
        Dim dt As DateTime?

    End Sub

    Private Function BuildDataFormItemForSave() As DataFormItem

        Dim dataFormItem As New DataFormItem
        Dim value As Object = Nothing

        ' Add the field values here
        value = NAME
        ' Field names match those read in SetValues, so an item built here loads back into the
        ' same three properties.
        dataFormItem.SetValueIfNotNull("NAME", value)
        value = ATTRIBUTEGROUPCODEID
        dataFormItem.SetValueIfNotNull("ATTRIBUTEGROUPCODEID", value)
        value = CONSTITUENTSEARCHLISTCATALOGID
        dataFormItem.SetValueIfNotNull("CONSTITUENTSEARCHLISTCATALOGID", value)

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
