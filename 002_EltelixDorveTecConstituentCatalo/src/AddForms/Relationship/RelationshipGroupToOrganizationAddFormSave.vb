' This workflow save activity is typed on RelationshipGroupToOrganizationAddFormData. It overrides
' only the four catalog spec properties, each with a fixed string; all its other behaviour is
' inherited from AddFormSave.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship

Namespace AddForms.Relationship

<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipGroupToOrganizationAddForm (Save)")> _
<System.ComponentModel.Designer(GetType(AddFormSaveDesigner))> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
Public NotInheritable Class RelationshipGroupToOrganizationAddFormSave
    Inherits AddFormSave(Of RelationshipGroupToOrganizationAddFormData)

    ''' <summary>
    ''' The name, description and record types match the load activity's strings word for word, so
    ''' both activities report the same spec.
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

    ''' <summary>
    ''' The context record type is Constituent, the same as the load activity's, although the record
    ''' being added is a Relationship.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Constituent"
        End Get
    End Property

End Class
End Namespace
