Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.FundraiserDateRange

Namespace EditForms.FundraiserDateRange
    
	''' <summary>
	''' Save-only activity that declares no arguments and no AssignValuesToFormData or load
	''' override. Apart from reporting its spec, all of its behaviour comes from EditFormSave(Of
	''' FundraiserConstituencyEditFormData).
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "FundraiserConstituencyEditForm (Save)")>  _
	<System.ComponentModel.Designer(GetType(EditFormSaveDesigner))>  _
	Public NotInheritable Class FundraiserConstituencyEditFormSave
		Inherits EditFormSave(Of FundraiserConstituencyEditFormData)
		
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Fundraiser Constituency Edit Form"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				' The description is split across two literals joined with &, which gives one
				' sentence with a single space before "of".
				Return "This dataform template is used to edit a fundraiser constituency" &
					" of a constituent."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				' The record type follows the FundraiserDateRange namespace rather than the spec
				' name's wording.
				Return "Fundraiser Date Range"
			End Get
		End Property
	End Class
End Namespace
