' Workflow activity that loads the second variant of the organization-to-individual relationship
' add form. ExecuteDataFormLoad hands the provider and context record id to the Form2 client's
' LoadData and returns its data object unchanged. The remaining overrides only report fixed
' catalog metadata. The description text matches the first variant's, so CatalogSpecName is what
' tells the two apart.
Namespace AddForms.Relationship
   <Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "RelationshipOrganizationToIndividualAddForm2 (Load)")>
   <Global.System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoadDesigner))>
   <Global.System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")>
   Public NotInheritable Class RelationshipOrganizationToIndividualAddForm2Load
      Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoad(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipOrganizationToIndividualAddForm2Data)

      ''' <summary>
      ''' The activity context is not read; only the provider and contextRecordId reach LoadData.
      ''' LoadData is called on the type, so no client instance is created.
      ''' </summary>
      Protected Overrides Function ExecuteDataFormLoad(context As Global.System.Activities.CodeActivityContext, provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipOrganizationToIndividualAddForm2Data
         Dim result As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipOrganizationToIndividualAddForm2Data
         result = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipOrganizationToIndividualAddForm2.LoadData(provider, contextRecordId)
         Return result
      End Function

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

      ''' <summary>
      ''' These metadata strings are identical to those of the Save activity for the same Form2 data
      ''' type.
      ''' </summary>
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
