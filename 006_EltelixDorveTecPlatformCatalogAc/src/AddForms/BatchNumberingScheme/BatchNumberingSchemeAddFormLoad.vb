Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchNumberingScheme

Namespace AddForms.BatchNumberingScheme

	''' <summary>
	''' Load step of the numbering scheme add form. Unlike BatchTemplateAddForm, it only fetches the
	''' data. Copying bound values is left to BatchNumberingSchemeAddFormAssignValues.
	''' </summary>
	<GeneratedCode("BBMetalWeb", "2010.4.02.0"), Designer(GetType(AddFormLoadDesigner))> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "BatchNumberingSchemeAddForm (Load)")> _
    Public NotInheritable Class BatchNumberingSchemeAddFormLoad

		Inherits AddFormLoad(Of BatchNumberingSchemeAddFormData)

		''' <summary>
		''' Loads the BatchNumberingSchemeAddFormData to be used by this <see cref="AddFormLoad"/> 
		''' </summary>
		''' <param name="provider">An authenticated provider to call the server side code.</param>
		''' <param name="contextRecordId">The GUID of the current record in string format. May be empty.</param>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As BatchNumberingSchemeAddFormData

            ' No type in this file shares the name BatchNumberingSchemeAddForm, so the simple name
            ' resolves to the imported Web API client class without a Global qualifier.
            ' contextRecordId is ignored, so an empty or missing id does not change what is
            ' loaded.
            Dim ourFormData As BatchNumberingSchemeAddFormData = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchNumberingScheme.BatchNumberingSchemeAddForm.LoadData(provider)

            Return ourFormData

        End Function

        ''' <summary>
        ''' The <see cref="CatalogSpecName"/> for this <see cref="AddFormLoad"/> object
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Batch Numbering Scheme Add Form"
            End Get
        End Property

        ''' <summary>
        ''' The <see cref="CatalogSpecDescription"/> for this <see cref="AddFormLoad"/> object
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Add dataform template for adding a batch numbering scheme."
            End Get
        End Property

        ''' <summary>
        ''' The <see cref="CatalogSpecRecordType"/> for this <see cref="AddFormLoad"/> object
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Batch Numbering Scheme"
            End Get
        End Property

        ''' <summary>
        ''' The <see cref="CatalogSpecContextRecordType"/> for this <see cref="AddFormLoad"/> object
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                'Return the empty string if there is no context record for this DataFormTemplate
                Return ""
            End Get
        End Property

    End Class

End Namespace
