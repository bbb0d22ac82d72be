' Holds two catalog workflow activities for educational history view forms. Each derives from
' ViewFormLoad over its own data type, and each load override forwards the provider and record ID
' to the matching LoadData, one for the list form and one for the page expression form, returning
' the result unchanged. The two classes share no state and do not call each other. Both report
' Educational History as their record type, and they differ only in data type, target form, name
' and description.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.EducationalHistory
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.EducationalHistory

   ''' <summary>
   ''' Loads data for the educational history list view form by delegating to
   ''' EducationalHistoryListViewForm.
   ''' </summary>
   <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "EducationalHistoryListViewForm (Load)")> _
   <Designer(GetType(ViewFormLoadDesigner))> _
   <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
   <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1053:StaticHolderTypesShouldNotHaveConstructors")>
   Public NotInheritable Class EducationalHistoryListViewFormLoad
      Inherits ViewFormLoad(Of EducationalHistoryListViewFormData)

      ''' <summary>
      ''' The context is not used, and recordId goes to LoadData without validation.
      ''' </summary>
      Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As EducationalHistoryListViewFormData
         Return EducationalHistoryListViewForm.LoadData(provider, recordId)

      End Function

      Public Overrides ReadOnly Property CatalogSpecName() As String
         Get
            Return "Educational History List View Form"
         End Get
      End Property

      Public Overrides ReadOnly Property CatalogSpecDescription() As String
         Get
            Return "View Form for Educational History List."
         End Get
      End Property

      Public Overrides ReadOnly Property CatalogSpecRecordType() As String
         Get
            Return "Educational History"
         End Get
      End Property

   End Class


   ''' <summary>
   ''' Loads data for the educational history page expression view form by delegating to
   ''' EducationalHistoryPageExpressionViewForm.
   ''' </summary>
   <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "EducationalHistoryPageExpressionViewForm (Load)")> _
   <Designer(GetType(ViewFormLoadDesigner))> _
   <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
   <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1053:StaticHolderTypesShouldNotHaveConstructors")>
   Public NotInheritable Class EducationalHistoryPageExpressionViewFormLoad
      Inherits ViewFormLoad(Of EducationalHistoryPageExpressionViewFormData)

      ''' <summary>
      ''' As in the list loader, the context is unused and the record ID is passed on unchecked.
      ''' </summary>
      Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As EducationalHistoryPageExpressionViewFormData
         Return EducationalHistoryPageExpressionViewForm.LoadData(provider, recordId)

      End Function

      Public Overrides ReadOnly Property CatalogSpecName() As String
         Get
            Return "Educational History Page Expression View Form"
         End Get
      End Property

      Public Overrides ReadOnly Property CatalogSpecDescription() As String
         Get
            Return "This dateform template is used by the educational history page for input into properties defined as expressions."
         End Get
      End Property

      ''' <summary>
      ''' This matches the list loader's record type, so the record type alone does not tell the two
      ''' forms apart; CatalogSpecName and CatalogSpecDescription do.
      ''' </summary>
      Public Overrides ReadOnly Property CatalogSpecRecordType() As String
         Get
            Return "Educational History"
         End Get
      End Property

   End Class


End Namespace
