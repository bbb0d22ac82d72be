' Workflow activity that saves ZipCityState import add form data through the generic AddFormSave
' base. It contributes only the catalog name, description and record types, and declares no
' arguments of its own. Its record type is Zip City State. Its context record type is an empty
' string, unlike the constituency save activities, which return Constituent.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ZipCityState
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities

Namespace AddForms.ZipCityState

	<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ZipCityStateImportAddForm (Save)")> <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSaveDesigner))> Public NotInheritable Class ZipCityStateImportAddFormSave
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSave(Of ZipCityStateImportAddFormData)

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "ZipCityState Import Add Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Imports data into the ZIPCITYSTATE table."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Zip City State"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property
	End Class
End Namespace
