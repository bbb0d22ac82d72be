#If Not SILVERLIGHT Then
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
#End If
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.Utilities
Imports Eltelix.DorveTec.XmlTypes.DataForms


Namespace AddForms.InteractionSubcategory

''' <summary>
''' Code generated data class for form 'Interaction Subcategory'. DO NOT EDIT THIS CODE
''' if you wish to make modifications to this class, make changes to a separate
''' class file in this project.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class InteractionSubcategoryAddFormData
    Inherits AddFormData

    Public Sub New()
        MyBase.New()
    End Sub

#If Not SILVERLIGHT Then
    Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
        MyBase.New()

        If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then SetValues(reply.DataFormItem)
    End Sub
#End If

    Public Sub New(ByVal dfi As DataFormItem)
        MyBase.New()
        SetValues(dfi)
    End Sub

    ''' <summary>
    ''' Create a data class object from a serialized data class object.
    ''' </summary>
    ''' <param name="dataFormItemXml">Serialized data class object</param>
    Public Sub New(ByVal dataFormItemXml As String)
        MyBase.New()
        SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    ''' <summary>
    ''' Gets or sets the value for the 'ID' field in this data class object.
    ''' </summary>
    Public Property [ID]() As Guid?

    ''' <summary>
    ''' Gets or sets the value for the 'NAME' field in this data class object.
    ''' </summary>
    Public Property [NAME]() As String

    ''' <summary>
    ''' Returns the Data Form Instance Id for form 'Interaction Subcategory'.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID As Guid
        Get
            Return InteractionSubcategoryAddForm.SpecId
        End Get
    End Property

    ''' <summary>
    ''' Converts this data class object into a dataform item object.
    ''' </summary>
    Public Overrides Function ToDataFormItem() As DataFormItem
        Return BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Sets the values for this data class object from a dataform item object.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
        If dfi Is Nothing Then Exit Sub

        Dim dfv As Object = Nothing
        Dim dfFV As DataFormFieldValue = Nothing
        Dim dfsv As String = Nothing

#Region " 'ID' to 'ID' "
        Dim IDGuid As Guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ID", IDGuid) Then
            Me.ID = IDGuid
        End If
#End Region

#Region " 'NAME' to 'NAME' "
        dfsv = Nothing
        If dfi.TryGetValueForPropertyAssignment("NAME", dfsv) Then
            Me.NAME = dfsv
        End If
#End Region

    End Sub

    ''' <summary>
    ''' Get the dataform item object from this data class object.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataFormItem
        Dim dfi As New DataFormItem
        Dim dfv As Object = Nothing

#Region " 'ID' to 'ID' "
        dfv = ID
        dfi.SetValueIfNotNull("ID", dfv)
#End Region

#Region " 'NAME' to 'NAME' "
        dfv = NAME
        dfi.SetValueIfNotNull("NAME", dfv)
#End Region

        Return dfi

    End Function

    ''' <summary>
    ''' Sets the values to this data class from a given dataform item.
    ''' </summary>
    ''' <param name="dataFormItem">DataForm item to set values from.</param>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
        SetValues(dataFormItem)
    End Sub

End Class

End Namespace
