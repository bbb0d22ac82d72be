Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship

Namespace AddForms.Relationship

''' <summary>
''' Defines the Save workflow activity for the individual-to-organization relationship add form. It
''' derives from AddFormSave on the same data class that the organization Load activity returns. It
''' adds no save logic of its own, so the base class does the work, and the overrides only supply
''' the catalog name, description and record types. Its attributes set the designer, the save
''' toolbox icon and the label shown in the toolbox.
''' </summary>
<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSaveDesigner)), _
  System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
  Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
  "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "IndividualRecordToOrganizationRelationshipAddDataForm (Save)")> _
Public NotInheritable Class IndividualRecordToOrganizationRelationshipAddDataFormSave
  Inherits AddFormSave(Of IndividualRecordToOrganizationRelationshipAddDataFormData)

  Public Overrides ReadOnly Property CatalogSpecName As String
    Get
      ' These strings match the organization Load class. The context record is a Constituent,
      ' while the record added is a Relationship.
      Return "Individual Record To Organization Relationship Add Data Form"
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecDescription As String
    Get
      Return "This form is used to add a individual/faculty to organization relationship."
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
