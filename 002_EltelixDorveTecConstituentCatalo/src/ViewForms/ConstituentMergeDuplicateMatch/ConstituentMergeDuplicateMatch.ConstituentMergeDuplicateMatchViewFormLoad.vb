' Makes the constituent merge duplicate match view form available as a catalog workflow activity
' by deriving from ViewFormLoad over ConstituentMergeDuplicateMatchViewFormData. Loading is a
' single pass-through: the provider and record ID go to
' ConstituentMergeDuplicateMatchViewForm.LoadData, and its result is returned as is. The catalog
' properties supply constant name, description and record type strings for this form.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.ConstituentMergeDuplicateMatch
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.ConstituentMergeDuplicateMatch

	''' <summary>
	''' This view form is used to load data for Constituent Merge Duplicate Match List
   ''' </summary>
   <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
   <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "ConstituentMergeDuplicateMatchViewForm (Load)")> _
   <Designer(GetType(ViewFormLoadDesigner))> _
   <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1053:StaticHolderTypesShouldNotHaveConstructors")> _
   Public NotInheritable Class ConstituentMergeDuplicateMatchViewFormLoad
      Inherits ViewFormLoad(Of ConstituentMergeDuplicateMatchViewFormData)

      ''' <summary>
      ''' Loads the view form data.
      ''' </summary>
      Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, _
                                                       ByVal recordId As String) As ConstituentMergeDuplicateMatchViewFormData

         ' Visual Basic identifiers are case-insensitive, so recordID here binds to the recordId
         ' parameter above. The context argument is ignored and no validation happens before the
         ' call, so an empty or unknown ID reaches LoadData unchanged.
         Return ConstituentMergeDuplicateMatchViewForm.LoadData(provider, recordID)
      End Function

      Public Overrides ReadOnly Property CatalogSpecName() As String
         Get
            Return "Constituent Merge Duplicate Match View Form"
         End Get
      End Property

      Public Overrides ReadOnly Property CatalogSpecDescription() As String
         Get
            Return "This form is used to format rows in the Constituent Merge Duplicate Matches List"
         End Get
      End Property

      Public Overrides ReadOnly Property CatalogSpecRecordType() As String
         Get
            Return "Constituent Merge Duplicate Match"
         End Get
      End Property

   End Class


End Namespace
