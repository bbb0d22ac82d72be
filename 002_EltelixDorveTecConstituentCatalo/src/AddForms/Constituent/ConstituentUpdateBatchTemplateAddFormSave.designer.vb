Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.Constituent
	
	''' <exclude/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb","2010.7.1.0"), _
	 System.ComponentModel.DesignerAttribute(GetType(AddFormSaveDesigner)), _
	 ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentUpdateBatchTemplateAddForm (Save)")> _
	Public NotInheritable Class ConstituentUpdateBatchTemplateAddFormSave
		Inherits AddFormSave(Of ConstituentUpdateBatchTemplateAddFormData)
		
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
