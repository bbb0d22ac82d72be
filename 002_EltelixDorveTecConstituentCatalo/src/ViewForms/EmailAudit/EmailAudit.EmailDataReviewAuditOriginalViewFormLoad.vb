' Holds two catalog workflow activities for email audit view forms. Each derives from ViewFormLoad
' over its own data type, and each forwards the provider and record ID to its own LoadData, one
' for the original values form and one for the audit form, returning the result unchanged. The
' classes share no state and have no required call order. They return the same description and
' record type strings and differ only in name, data type and target form.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.EmailAudit
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.EmailAudit

	''' <summary>
	''' Loads data for the email data review audit original view form by delegating to
	''' EmailDataReviewAuditOriginalViewForm.
	''' </summary>
	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "EmailDataReviewAuditOriginalViewForm (Load)")> _
	<Designer(GetType(ViewFormLoadDesigner))> _
   <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1053:StaticHolderTypesShouldNotHaveConstructors")>
   Public NotInheritable Class EmailDataReviewAuditOriginalViewFormLoad
		Inherits ViewFormLoad(Of EmailDataReviewAuditOriginalViewFormData)

      ''' <summary>
      ''' loads the data for the original view form
      ''' </summary>
      Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, _
                                                       ByVal recordId As String) As EmailDataReviewAuditOriginalViewFormData

         ' The context is not read, and recordId is passed on unchecked, so empty or unknown IDs
         ' and service errors surface from LoadData.
         Return EmailDataReviewAuditOriginalViewForm.LoadData(provider, recordId)
      End Function

      Public Overrides ReadOnly Property CatalogSpecName() As String
         Get
            Return "Email Data Review Audit Original View Form"
         End Get
      End Property

      Public Overrides ReadOnly Property CatalogSpecDescription() As String
         Get
            Return "Displays values changed for email addresses"
         End Get
      End Property

      Public Overrides ReadOnly Property CatalogSpecRecordType() As String
         Get
            Return "Email Audit"
         End Get
      End Property

	End Class


	''' <summary>
	''' Loads data for the email data review audit view form by delegating to
	''' EmailDataReviewAuditViewForm.
	''' </summary>
	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
	 <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "EmailDataReviewAuditViewForm (Load)")> _
	 <Designer(GetType(ViewFormLoadDesigner))> _
   <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1053:StaticHolderTypesShouldNotHaveConstructors")>
   Public NotInheritable Class EmailDataReviewAuditViewFormLoad
		Inherits ViewFormLoad(Of EmailDataReviewAuditViewFormData)

      ''' <summary>
      ''' Loads the data for email audit
      ''' </summary>
      Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, _
                                                       ByVal recordId As String) As EmailDataReviewAuditViewFormData

         ' As with the original-values loader, the context is unused and the record ID goes to
         ' LoadData without validation.
         Return EmailDataReviewAuditViewForm.LoadData(provider, recordId)
      End Function

      Public Overrides ReadOnly Property CatalogSpecName() As String
         Get
            Return "Email Data Review Audit View Form"
         End Get
      End Property

      ''' <summary>
      ''' This text is identical to the original-values loader's description, so CatalogSpecName is
      ''' the only catalog string that tells the two apart.
      ''' </summary>
      Public Overrides ReadOnly Property CatalogSpecDescription() As String
         Get
            Return "Displays values changed for email addresses"
         End Get
      End Property

      Public Overrides ReadOnly Property CatalogSpecRecordType() As String
         Get
            Return "Email Audit"
         End Get
      End Property

	End Class


End Namespace
