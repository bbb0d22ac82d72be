' Workflow activity for saving the second variant of the organization-to-individual relationship
' add form. It adds no logic of its own: everything beyond catalog metadata is inherited from the
' generic save base class specialised on the Form2 data type. Its four strings match those of the
' Form2 load activity, so the two describe the same form.
Namespace AddForms.Relationship
   <Global.System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSaveDesigner))>
   <Global.System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
   <Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipOrganizationToIndividualAddForm2 (Save)")>
   Public NotInheritable Class RelationshipOrganizationToIndividualAddForm2Save
      Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSave(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipOrganizationToIndividualAddForm2Data)

      ''' <summary>
      ''' The name carries the 2 suffix, which is what distinguishes this form from the first
      ''' variant, whose description is identical.
      ''' </summary>
      Public Overrides ReadOnly Property CatalogSpecName As String
         Get
            Return "Relationship Organization to Individual Add Form 2"
         End Get
      End Property

      Public Overrides ReadOnly Property CatalogSpecDescription As String
         Get
            Return "This form is used to add an organization to individual relationship record."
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
