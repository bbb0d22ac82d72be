' Saves GlobalChangeAddForm2Data and adds no logic of its own beyond the catalog strings, so the
' AddFormSave base class does all the saving. The strings match those of the Load activity and the
' combined add form for this data type.
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.GlobalChangeInstance
	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "GlobalChangeAddForm2 (Save)"), Designer(GetType(AddFormSaveDesigner))> _
	Public NotInheritable Class GlobalChangeAddForm2Save
			Inherits AddFormSave(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.GlobalChangeInstance.GlobalChangeAddForm2Data)
		''' <summary>
		''' Changing these strings here but not in the matching Load and combined activities would
		''' make them describe one form differently.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Global Change Add Form 2"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Data form for adding a new global change instance."
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Global Change Instance"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return "Global Change"
			End Get
		End Property
		Public Sub New()
			MyBase.New()
		End Sub
	End Class
End Namespace
