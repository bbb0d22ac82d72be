' Wraps the organization data edit form as two workflow activities, one that saves and one that
' loads the typed form data. Neither class defines inputs or an assign step. The load activity
' fetches data through the web API client's LoadData using the provider and record ID it is given,
' and the save activity relies wholly on its EditFormSave base. Both return the same fixed catalog
' name, description and Constituent record type.
Imports System.Activities
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Runtime.CompilerServices
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent

Namespace EditForms.Constituent
''' <summary>This dataform template is used to organization data.</summary>
	<Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "OrganizationDataEditForm (Save)"),  _
	 Global.System.ComponentModel.DesignerAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner)),  _
	 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Partial Public NotInheritable Class OrganizationDataEditFormSave
		Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSave(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.OrganizationDataEditFormData)
		
		
		''' <summary>
		''' Only catalog labels are defined here; they match the load activity below, so both
		''' identify the same form.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Organization Data Edit Form"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This dataform template is used to organization data."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Constituent"
			End Get
		End Property
	End Class
	
	'''<summary>
	'''This dataform template is used to organization data.
	'''</summary>
	<Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "OrganizationDataEditForm (Load)"),  _
	 Global.System.ComponentModel.DesignerAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner)),  _
	 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>  _
	Partial Public NotInheritable Class OrganizationDataEditFormLoad
		Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoad(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.OrganizationDataEditFormData)
		
		''' <summary>
		''' Passes the provider and record ID straight to LoadData without checks, so an empty ID or
		''' a failing call reaches the workflow unchanged.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As OrganizationDataEditFormData
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.OrganizationDataEditForm.LoadData(provider, recordId)
		End Function
		
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Organization Data Edit Form"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This dataform template is used to organization data."
			End Get
		End Property
		
		''' <summary>
		''' Same record type as the save activity, keeping the pair consistent.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Constituent"
			End Get
		End Property
	End Class
End Namespace
