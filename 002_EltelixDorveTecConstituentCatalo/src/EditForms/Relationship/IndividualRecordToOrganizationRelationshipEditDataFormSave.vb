' Save activity for the individual record to organization relationship edit form, paired with the
' Load activity in this namespace. It adds no arguments and overrides only the catalog spec
' strings, so saving is left to the inherited EditFormSave base.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Namespace EditForms.Relationship

  ''' <summary>A workflow activity which implements the IndividualRecordToOrganizationRelationshipEditDataForm form.</summary>
  <GeneratedCode("SyneTro", "2010.7.1.0"),
  Designer(GetType(EditFormSaveDesigner)) _
    , ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "IndividualRecordToOrganizationRelationshipEditDataForm (Save)")> _
   Public NotInheritable Class IndividualRecordToOrganizationRelationshipEditDataFormSave
      Inherits EditFormSave(Of IndividualRecordToOrganizationRelationshipEditDataFormData)
    ''' <summary>
    ''' These strings are identical to those of the Load activity, so both activities describe the
    ''' same catalog form.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Individual Record To Organization Relationship Edit Data Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This form is used to edit a individual/faculty relationship to an organization."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Relationship"
      End Get
    End Property
  End Class

End Namespace
