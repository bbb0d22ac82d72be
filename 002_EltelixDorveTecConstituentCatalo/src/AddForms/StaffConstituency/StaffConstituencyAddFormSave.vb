' Workflow activity that saves staff constituency add form data through the generic AddFormSave
' base and adds no logic of its own. It overrides only the catalog name, description and record
' types. These match the load and full add form activities, so all three refer to the same form.
' It declares no field arguments of its own.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.StaffConstituency
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities

Namespace AddForms.StaffConstituency

	<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "StaffConstituencyAddForm (Save)")> <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSaveDesigner))> Public NotInheritable Class StaffConstituencyAddFormSave
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSave(Of StaffConstituencyAddFormData)

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Staff Constituency Add Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This dataform template is used to add a staff constituency to a constituent."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Staff Constituency"
			End Get
		End Property

		''' <summary>
		''' Constituent matches the context record type of the load activity, whose load forwards a
		''' context record ID.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return "Constituent"
			End Get
		End Property
	End Class
End Namespace
