Option Strict On

Imports System
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.Relationship

''' <summary>
''' This class provides convenient access to the identifier of the Add Form named "Relationship Organization to Individual Add Form3.aspx" 
''' that is installed with this product, and can be used to call Web API services to work with that form.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
Public NotInheritable Class RelationshipOrganizationToIndividualAddForm3

    ''' <summary>
    ''' The private constructor stops instances, since every member is shared.
    ''' </summary>
    Private Sub New()
    End Sub
    
    ''' <summary>
    ''' This ID ties every request made here to the installed form, so it must match that form's
    ''' spec ID. A different value would load another form's data.
    ''' </summary>
    Private Shared ReadOnly _specId As Guid = New Guid("ce8f93bd-b631-4419-bfee-d6f5598aba7e")
    
    ''' <summary>Spec ID of this form.</summary>
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property 
    
    ''' <summary>Creates loads requests to load form data for this form.</summary>
    Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function
    
    ''' <summary>Gets form data for this form from the available data sources according to the default form configuration.</summary>
    Public Shared Function LoadData(provider As DorveTecWebServiceProvider, contextRecordId As String) As RelationshipOrganizationToIndividualAddForm3Data
        Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
        ' The context record is set after the request is built and before it is sent.
        request.ContextRecordID = contextRecordId
        Return LoadData(provider, request)
    End Function
    
    ''' <summary>Gets form data for this form from the available data sources according to the default form configuration.</summary>
    Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As ServiceProxy.DataFormLoadRequest) As RelationshipOrganizationToIndividualAddForm3Data
        ' The request is passed on as given and its spec ID is not reset here.
        Return DataFormServices.GetFormData(Of RelationshipOrganizationToIndividualAddForm3Data)(provider, request)
    End Function
    
End Class

End Namespace
