' Makes the constituent media link view form available as a catalog workflow activity. The class
' derives from ViewFormLoad and is specialised on ConstituentMediaLinkViewFormData. Its load
' override passes the web service provider and record ID straight to
' ConstituentMediaLinkViewForm.LoadData and returns that result unchanged. The three catalog
' properties return fixed text that names the form, describes it and gives its record type.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.ConstituentMediaLink
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.ConstituentMediaLink

   ''' <summary>
   ''' This record review data form loads data from the database.
   ''' </summary>
   <Designer(GetType(ViewFormLoadDesigner))>
   <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
   <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "ConstituentMediaLinkViewForm (Load)")>
   <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1053:StaticHolderTypesShouldNotHaveConstructors")>
   Public NotInheritable Class ConstituentMediaLinkViewFormLoad
      Inherits ViewFormLoad(Of ConstituentMediaLinkViewFormData)

      ''' <summary>
      ''' The workflow context is accepted but never read. Nothing here checks recordId for null or
      ''' empty, so any handling of such input, and any exception from the service call, comes from
      ''' LoadData.
      ''' </summary>
      Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentMediaLinkViewFormData

         Return ConstituentMediaLinkViewForm.LoadData(provider, recordId)

      End Function

      Public Overrides ReadOnly Property CatalogSpecName() As String
         Get
            Return "Constituent Media Link View Form"
         End Get
      End Property

      Public Overrides ReadOnly Property CatalogSpecDescription() As String
         Get
            Return "This dataform template displays a constituent media link."
         End Get
      End Property

      Public Overrides ReadOnly Property CatalogSpecRecordType() As String
         Get
            Return "Constituent Media Link"
         End Get
      End Property

   End Class

End Namespace
