Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.Constituent
	
	''' <exclude/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb","2010.4.02.0")> _
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ConstituentUpdateBatchTemplateAddForm (Load)")> _
	<System.ComponentModel.DesignerAttribute(GetType(AddFormLoadDesigner))> _
	Public NotInheritable Class ConstituentUpdateBatchTemplateAddFormLoad
		Inherits AddFormLoad(Of ConstituentUpdateBatchTemplateAddFormData)
		
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As ConstituentUpdateBatchTemplateAddFormData
			
			Dim result As ConstituentUpdateBatchTemplateAddFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.ConstituentUpdateBatchTemplateAddForm.LoadData(provider)
			Return result
		End Function
		
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituent Update Batch Template Add Form"
			End Get
		End Property
		
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Add dataform template for Constituent Update Batch Template."
			End Get
		End Property
		
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Constituent"
			End Get
		End Property
		
		
		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return ""
			End Get
		End Property
	End Class
	
End Namespace
