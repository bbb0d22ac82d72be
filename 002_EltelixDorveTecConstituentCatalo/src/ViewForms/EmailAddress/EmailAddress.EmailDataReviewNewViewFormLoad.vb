' Makes the email data review new view form available as a catalog workflow activity, deriving
' from ViewFormLoad over EmailDataReviewNewViewFormData. The load override forwards the provider
' and record ID to EmailDataReviewNewViewForm.LoadData and returns that object. The catalog
' properties return fixed text.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.EmailAddress
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.EmailAddress

	''' <summary>
	''' Loads data for email data review new view form
	''' </summary>
	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "EmailDataReviewNewViewForm (Load)")> _
	<Designer(GetType(ViewFormLoadDesigner))> _
   <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1053:StaticHolderTypesShouldNotHaveConstructors")>
   Public NotInheritable Class EmailDataReviewNewViewFormLoad
		Inherits ViewFormLoad(Of EmailDataReviewNewViewFormData)

      ''' <summary>
      ''' Loads the new view form data
      ''' </summary>
      Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, _
                                                       ByVal recordId As String) As EmailDataReviewNewViewFormData

         ' The context is ignored, and the record ID reaches LoadData without validation.
         Return EmailDataReviewNewViewForm.LoadData(provider, recordId)
      End Function

      Public Overrides ReadOnly Property CatalogSpecName() As String
         Get
            Return "Email Data Review New View Form"
         End Get
      End Property

      Public Overrides ReadOnly Property CatalogSpecDescription() As String
         Get
            Return "Displays values added for an email address"
         End Get
      End Property

      ''' <summary>
      ''' This is the same record type that EmailAddressViewFormLoad returns, so both loaders report
      ''' Email Address.
      ''' </summary>
      Public Overrides ReadOnly Property CatalogSpecRecordType() As String
         Get
            Return "Email Address"
         End Get
      End Property

	End Class


End Namespace
