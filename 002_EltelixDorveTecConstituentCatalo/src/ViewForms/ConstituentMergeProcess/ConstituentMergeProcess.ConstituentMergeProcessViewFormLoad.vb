' Makes the constituent merge process view form available as a catalog workflow activity through a
' ViewFormLoad subclass typed on ConstituentMergeProcessViewFormData. The only logic is the load
' override, which forwards the provider and record ID to ConstituentMergeProcessViewForm.LoadData
' and returns that object directly. Name, description and record type come back as fixed literals.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.ConstituentMergeProcess
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.ConstituentMergeProcess

   ''' <summary>
   ''' This Dataform template loads data from the database.
   ''' </summary>
   <Designer(GetType(ViewFormLoadDesigner))>
   <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
   <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "ConstituentMergeProcessViewForm (Load)")>
   <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1053:StaticHolderTypesShouldNotHaveConstructors")>
   Public NotInheritable Class ConstituentMergeProcessViewFormLoad
      Inherits ViewFormLoad(Of ConstituentMergeProcessViewFormData)

      ''' <summary>
      ''' The context parameter is part of the overridden signature but is not used. The record ID
      ''' is passed on without checks, so empty or missing IDs and service failures surface from
      ''' LoadData.
      ''' </summary>
      Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentMergeProcessViewFormData

         Return ConstituentMergeProcessViewForm.LoadData(provider, recordId)

      End Function

      Public Overrides ReadOnly Property CatalogSpecName() As String
         Get
            Return "Constituent Merge Process View Form"
         End Get
      End Property

      Public Overrides ReadOnly Property CatalogSpecDescription() As String
         Get
            Return "This form displays summary information about a constituent merge process parameter set."
         End Get
      End Property

      Public Overrides ReadOnly Property CatalogSpecRecordType() As String
         Get
            Return "Constituent Merge Process"
         End Get
      End Property

   End Class

End Namespace
