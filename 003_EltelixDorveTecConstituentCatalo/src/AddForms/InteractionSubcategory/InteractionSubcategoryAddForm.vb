' Builds data form load requests for the 'Interaction Subcategory' add form and loads its data as
' InteractionSubcategoryAddFormData. The string overload of LoadData makes a request through
' CreateLoadRequest, sets the context record id on it and then passes it to the request overload,
' which calls DataFormServices.GetFormData.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy


Namespace AddForms.InteractionSubcategory

''' <summary>
''' Code generated helper class for form 'Interaction Subcategory'.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class InteractionSubcategoryAddForm

    ''' <summary>
    ''' Shared spec id that keys every load request built here; the data class also returns it as
    ''' its DataFormInstanceID.
    ''' </summary>
    Private Shared ReadOnly _specId As Guid

    ''' <summary>
    ''' Private so the class is used only through its shared members.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Returns the spec id for form 'Interaction Subcategory'.
    ''' </summary>
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property

    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As InteractionSubcategoryAddFormData
        Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
        request.ContextRecordID = contextRecordId
        Return LoadData(provider, request)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As InteractionSubcategoryAddFormData
        Return DataFormServices.GetFormData(Of InteractionSubcategoryAddFormData)(provider, request)
    End Function

End Class

End Namespace
