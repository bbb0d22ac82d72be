' Exposes the same relationship edit form's save as a workflow activity that is compiled only when
' CATALOG_IDE is not defined. It overrides no execution method, so all save behavior comes from
' EditFormSave for the form's data type. The class itself supplies only catalog metadata.
#If Not CATALOG_IDE Then
Option Explicit On
Option Strict On

Namespace EditForms.Relationship

  <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))> _
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute( _
    GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
    "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
    "RelationshipOrganizationToIndividualEditForm3 (Save)")> _
  Public NotInheritable Class RelationshipOrganizationToIndividualEditForm3Save
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSave(Of Eltelix.DorveTec. _
      Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipOrganizationToIndividualEditForm3Data)

    ''' <summary>
    ''' The name, description and record type match the strings in the Load activity, so both
    ''' activities report the same catalog spec.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Relationship Organization to Individual Edit Form 3"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "This form is used for editing an individual to organization relationship record."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Relationship"
      End Get
    End Property

  End Class

End Namespace
#End If
