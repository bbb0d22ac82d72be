' Makes the constituent note view form available as a catalog workflow activity through a
' ViewFormLoad subclass typed on ConstituentNoteViewFormData. The load override hands the provider
' and record ID to ConstituentNoteViewForm.LoadData and returns its result untouched. The catalog
' properties return fixed strings naming and describing the form and giving its record type.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.ConstituentNote
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.ConstituentNote

   ''' <summary>
   ''' This record review data form loads data from the database.
   ''' </summary>
   <Designer(GetType(ViewFormLoadDesigner))>
   <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
   <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "ConstituentNoteViewForm (Load)")>
   <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1053:StaticHolderTypesShouldNotHaveConstructors")>
   Public NotInheritable Class ConstituentNoteViewFormLoad
      Inherits ViewFormLoad(Of ConstituentNoteViewFormData)

      ''' <summary>
      ''' The context is not read. No guard is applied to recordId, so null or empty values and any
      ''' service error pass through from LoadData.
      ''' </summary>
      Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentNoteViewFormData

         Return ConstituentNoteViewForm.LoadData(provider, recordId)

      End Function

      Public Overrides ReadOnly Property CatalogSpecName() As String
         Get
            Return "Constituent Note View Form"
         End Get
      End Property

      Public Overrides ReadOnly Property CatalogSpecDescription() As String
         Get
            Return "This dataform template displays a constituent note."
         End Get
      End Property

      Public Overrides ReadOnly Property CatalogSpecRecordType() As String
         Get
            Return "Constituent Note"
         End Get
      End Property

   End Class

End Namespace
