' This workflow activity fetches the starting data for the group-to-organization relationship add
' form. ExecuteDataFormLoad passes the provider and the context record id straight to the web API
' client's LoadData and returns its result. The catalog spec properties return fixed strings,
' identical to those of RelationshipGroupToOrganizationAddFormSave.
Imports System.Activities

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship

Namespace AddForms.Relationship
<System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.4.02.0")> _
<ActivityToolboxInfo( _
    GetType(ActivityToolboxInfoAttribute), _
    "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", _
    "RelationshipGroupToOrganizationAddForm (Load)")> _
<System.ComponentModel.Designer(GetType(AddFormLoadDesigner))> _
Public NotInheritable Class RelationshipGroupToOrganizationAddFormLoad
    Inherits AddFormLoad(Of RelationshipGroupToOrganizationAddFormData)

    ''' <summary>
    ''' contextRecordId is not checked here, so an empty or malformed id reaches LoadData as it is.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As RelationshipGroupToOrganizationAddFormData
        Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipGroupToOrganizationAddForm.LoadData(provider, contextRecordId)
    End Function

    ''' <summary>
    ''' Keep these strings in step with RelationshipGroupToOrganizationAddFormSave, which returns
    ''' the same four values.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Relationship Group to Organization Add Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This form is used to add a constituent group to organization relationship record."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Relationship"
        End Get
    End Property


    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Constituent"
        End Get
    End Property


End Class
End Namespace
