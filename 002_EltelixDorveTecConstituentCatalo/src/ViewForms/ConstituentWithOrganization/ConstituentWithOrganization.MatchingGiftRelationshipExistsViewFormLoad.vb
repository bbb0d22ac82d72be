' Makes the matching gift relationship exists view form available as a catalog workflow activity
' by deriving from ViewFormLoad over MatchingGiftRelationshipExistsViewFormData. The load override
' passes the provider and record ID to MatchingGiftRelationshipExistsViewForm.LoadData and returns
' that result with no further work. The catalog properties return constant text.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.ConstituentWithOrganization
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.ConstituentWithOrganization

   ''' <summary>
   ''' Loads matching gift relationship exists view form data.
   ''' </summary>
   <Designer(GetType(ViewFormLoadDesigner))>
   <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
   <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "MatchingGiftRelationshipExistsViewForm (Load)")>
   <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1053:StaticHolderTypesShouldNotHaveConstructors")>
   Public NotInheritable Class MatchingGiftRelationshipExistsViewFormLoad
      Inherits ViewFormLoad(Of MatchingGiftRelationshipExistsViewFormData)

      ''' <summary>
      ''' The context argument goes unused. The record ID is forwarded without validation, so what
      ''' happens on an empty or unknown ID depends on LoadData.
      ''' </summary>
      Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As MatchingGiftRelationshipExistsViewFormData

         Return MatchingGiftRelationshipExistsViewForm.LoadData(provider, recordId)

      End Function

      Public Overrides ReadOnly Property CatalogSpecName() As String
         Get
            Return "Matching Gift Relationship Exists View Form"
         End Get
      End Property

      Public Overrides ReadOnly Property CatalogSpecDescription() As String
         Get
            Return "This dataform template is used for view whether a matching gift relationship exists between a constituent and a reciprocal constituent."
         End Get
      End Property

      ''' <summary>
      ''' The record type returned is Constituent with Organization rather than a matching gift
      ''' name, in line with the namespace this class sits in.
      ''' </summary>
      Public Overrides ReadOnly Property CatalogSpecRecordType() As String
         Get
            Return "Constituent with Organization"
         End Get
      End Property

   End Class

End Namespace
