Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship

Namespace AddForms.Relationship

''' <summary>
''' Defines the Save workflow activity for the individual-to-individual relationship add form. It
''' derives from AddFormSave typed on that form's data class, and its attributes set the designer,
''' the toolbox icon and the toolbox label. It overrides no execution member, so the saving itself
''' comes from the base class, and this class only returns fixed catalog strings.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
  Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
  "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "IndividualRecordToIndividualRelationshipAddDataForm (Save)"), _
  System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSaveDesigner))> _
Public NotInheritable Class IndividualRecordToIndividualRelationshipAddDataFormSave
  Inherits AddFormSave(Of IndividualRecordToIndividualRelationshipAddDataFormData)

  Public Overrides ReadOnly Property CatalogSpecName As String
    Get
      ' The name, description and record types are the same as in the Load and combined classes
      ' for this form.
      Return "Individual Record To Individual Relationship Add Data Form"
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecDescription As String
    Get
      Return "This form is used to add a individual/faculty relationship to an individual."
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecRecordType As String
    Get
      ' The record this form adds is a Relationship.
      Return "Relationship"
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
    Get
      ' The form's context record is a Constituent, not the relationship being created.
      Return "Constituent"
    End Get
  End Property

End Class

End Namespace
