' Makes the correspondence process view form available as a catalog workflow activity via a
' ViewFormLoad subclass typed on CorrespondenceViewFormData. The load override simply forwards the
' provider and record ID to CorrespondenceViewForm.LoadData and returns the result. Name,
' description and record type are fixed strings.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.CorrespondenceProcess
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.CorrespondenceProcess

   ''' <summary>
   ''' Get data for correspondence view form
   ''' </summary>
   <Designer(GetType(ViewFormLoadDesigner))>
   <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
   <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "CorrespondenceViewForm (Load)")>
   <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1053:StaticHolderTypesShouldNotHaveConstructors")>
   Public NotInheritable Class CorrespondenceViewFormLoad
      Inherits ViewFormLoad(Of CorrespondenceViewFormData)

      ''' <summary>
      ''' The workflow context is not consulted. The record ID reaches LoadData exactly as received,
      ''' so empty input and service errors are handled, or not, there.
      ''' </summary>
      Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As CorrespondenceViewFormData

         Return CorrespondenceViewForm.LoadData(provider, recordId)

      End Function

      Public Overrides ReadOnly Property CatalogSpecName() As String
         Get
            Return "Correspondence View Form"
         End Get
      End Property

      Public Overrides ReadOnly Property CatalogSpecDescription() As String
         Get
            Return "Displays summary information for a correspondence process."
         End Get
      End Property

      Public Overrides ReadOnly Property CatalogSpecRecordType() As String
         Get
            Return "Correspondence Process"
         End Get
      End Property

   End Class

End Namespace
