' Makes the educational institution is-affiliated view form available as a catalog workflow
' activity through a ViewFormLoad subclass over EducationalInstitutionIsAffiliatedViewFormData.
' The load override forwards the provider and record ID to
' EducationalInstitutionIsAffiliatedViewForm.LoadData and returns its result. The catalog
' properties return fixed strings.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.EducationalInstitution
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.EducationalInstitution

   ''' <summary>
   ''' Loads data for EducationalInstitutionIsAffiliatedViewForm
   ''' </summary>
   <Designer(GetType(ViewFormLoadDesigner))>
   <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
   <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "EducationalInstitutionIsAffiliatedViewForm (Load)")>
   <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1053:StaticHolderTypesShouldNotHaveConstructors")>
   Public NotInheritable Class EducationalInstitutionIsAffiliatedViewFormLoad
      Inherits Eltelix.DorveTec.Workflow.CatalogActivities.ViewFormLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.EducationalInstitution.EducationalInstitutionIsAffiliatedViewFormData)

      ''' <summary>
      ''' The fully qualified type names refer to the same types the Imports above bring in, so this
      ''' override has the same shape as the other loaders. The context is not read.
      ''' </summary>
      Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.EducationalInstitution.EducationalInstitutionIsAffiliatedViewFormData

         ' The record ID is passed through without checks, so null, empty or unknown IDs and
         ' service errors surface from LoadData.
         Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.EducationalInstitution.EducationalInstitutionIsAffiliatedViewForm.LoadData(provider, recordId)

      End Function

      Public Overrides ReadOnly Property CatalogSpecName() As String
         Get
            Return "Educational Institution Is Affiliated View Form"
         End Get
      End Property

      Public Overrides ReadOnly Property CatalogSpecDescription() As String
         Get
            Return "This dataform template is used to view whether an educational institution is an affiliated one."
         End Get
      End Property

      Public Overrides ReadOnly Property CatalogSpecRecordType() As String
         Get
            Return "Educational Institution"
         End Get
      End Property

   End Class

End Namespace
