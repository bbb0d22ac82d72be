' Makes the email address view form available as a catalog workflow activity by deriving from
' ViewFormLoad over EmailAddressViewFormData. The load override sends the provider and record ID
' to EmailAddressViewForm.LoadData and returns the result unchanged. Name, description and record
' type are constant strings.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.EmailAddress
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.EmailAddress

   ''' <summary>
   ''' This record review data form loads data from the database.
   ''' </summary>
   <Designer(GetType(ViewFormLoadDesigner))>
   <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
   <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "EmailAddressViewForm (Load)")>
   <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1053:StaticHolderTypesShouldNotHaveConstructors")>
   Public NotInheritable Class EmailAddressViewFormLoad
      Inherits ViewFormLoad(Of EmailAddressViewFormData)

      ''' <summary>
      ''' The context argument is unused. No guard is applied to recordId, so its handling, and any
      ''' service failure, rests with LoadData.
      ''' </summary>
      Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As EmailAddressViewFormData

         Return EmailAddressViewForm.LoadData(provider, recordId)

      End Function

      Public Overrides ReadOnly Property CatalogSpecName() As String
         Get
            Return "Email Address View Form"
         End Get
      End Property

      Public Overrides ReadOnly Property CatalogSpecDescription() As String
         Get
            Return "This dataform template is used to view email addresses."
         End Get
      End Property

      Public Overrides ReadOnly Property CatalogSpecRecordType() As String
         Get
            Return "Email Address"
         End Get
      End Property

   End Class

End Namespace
