Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Relationship

  ''' <summary>
  ''' Save activity for the same form data type as the AssignValues activity. All it adds to
  ''' EditFormSave are the three catalog spec strings, so any saving behaviour comes from the base
  ''' class working with these values.
  ''' </summary>
  <CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <ComponentModel.Designer(GetType(EditFormSaveDesigner))> _
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipOrganizationToOrganizationEditForm (Save)")> _
  Public NotInheritable Class RelationshipOrganizationToOrganizationEditFormSave
    Inherits EditFormSave(Of WebApiClient.EditForms.Relationship.RelationshipOrganizationToOrganizationEditFormData)

#Region "Catalog Spec Properites"

    ''' <summary>
    ''' Must match the name, description and record type used by the Load and edit form activities.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Relationship Organization to Organization Edit Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "This form is used for editing an organization to organization relationship record."
      End Get
    End Property

    ''' <summary>
    ''' This value is a fixed literal returned on every call, like the name and description.
    ''' Changing any of the three means editing these strings directly.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Relationship"
      End Get
    End Property

#End Region

  End Class

End Namespace
