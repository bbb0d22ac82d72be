Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship

Namespace EditForms.Relationship

  ''' <summary>
  ''' The attributes list this activity in the workflow toolbox under the label shown, with the
  ''' named save icon resource, and attach EditFormSaveDesigner for design time; the generic base
  ''' class ties the save to RelationshipOrganizationToIndividualEditForm2Data.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
   Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
                                   "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
                                   "RelationshipOrganizationToIndividualEditForm2 (Save)"), _
   System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))> _
Public NotInheritable Class RelationshipOrganizationToIndividualEditForm2Save
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSave(Of RelationshipOrganizationToIndividualEditForm2Data)

  ''' <summary>
  ''' This name, description and record type match the Edit Form 2 Load activity, so both refer to
  ''' the same spec.
  ''' </summary>
  Public Overrides ReadOnly Property CatalogSpecName() As String
    Get
        ' Edit this string only together with the Load activity's value, since the pairing
        ' described above relies on both matching exactly.
        Return "Relationship Organization to Individual Edit Form 2"
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecDescription() As String
    Get
        Return "This form is used for editing an individual to organization relationship record."
    End Get
  End Property

  ''' <summary>
  ''' The record type is a fixed literal, so every instance reports the same value.
  ''' </summary>
  Public Overrides ReadOnly Property CatalogSpecRecordType() As String
    Get
        Return "Relationship"
    End Get
  End Property

End Class
End Namespace
