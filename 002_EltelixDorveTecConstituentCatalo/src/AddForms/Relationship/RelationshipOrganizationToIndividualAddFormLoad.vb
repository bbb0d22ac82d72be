' Workflow activity that only loads the first variant of the organization-to-individual
' relationship add form. ExecuteDataFormLoad passes the provider and context record id to the
' client's shared LoadData and returns the data object it gets back. It performs the same load as
' the combined add form activity for this data type and reports the same four metadata strings.
' Unlike that activity, it has no input arguments and assigns no field values.
Namespace AddForms.Relationship
   <Global.System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")>
   <Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "RelationshipOrganizationToIndividualAddForm (Load)")>
   <Global.System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoadDesigner))>
   Public NotInheritable Class RelationshipOrganizationToIndividualAddFormLoad
      Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoad(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipOrganizationToIndividualAddFormData)

      ''' <summary>
      ''' The context parameter is unused, and the result of LoadData is returned as is, with no
      ''' field changed.
      ''' </summary>
      Protected Overrides Function ExecuteDataFormLoad(context As Global.System.Activities.CodeActivityContext, provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipOrganizationToIndividualAddFormData
         Dim result As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipOrganizationToIndividualAddFormData
         result = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipOrganizationToIndividualAddForm.LoadData(provider, contextRecordId)
         Return result
      End Function

      ''' <summary>
      ''' This name is the same as the combined activity's; the two differ only in their base class
      ''' and in the input arguments that one takes.
      ''' </summary>
      Public Overrides ReadOnly Property CatalogSpecName As String
         Get
            Return "Relationship Organization to Individual Add Form"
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
