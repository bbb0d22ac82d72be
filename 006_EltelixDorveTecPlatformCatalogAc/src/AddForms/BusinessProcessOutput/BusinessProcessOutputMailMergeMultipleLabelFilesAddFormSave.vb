' A workflow activity that saves the business process output add form for downloading multiple
' mail merge label files. It declares no arguments and no logic of its own. The save behaviour
' comes from AddFormSave specialised to
' BusinessProcessOutputMailMergeMultipleLabelFilesAddFormData, and the class adds only fixed
' catalog text.
Option Explicit On
Option Strict On

Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcessOutput
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.BusinessProcessOutput
	
	''' <summary>
	''' The Designer attribute uses AddFormSaveDesigner. The toolbox entry uses the same icon
	''' resource and a label ending in "(Save)".
	''' </summary>
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
	 Designer(GetType(AddFormSaveDesigner)),  _
	 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BusinessProcessOutputMailMergeMultipleLabelFilesAddForm (Save)")>  _
	Public NotInheritable Class BusinessProcessOutputMailMergeMultipleLabelFilesAddFormSave
		Inherits AddFormSave(Of BusinessProcessOutputMailMergeMultipleLabelFilesAddFormData)
		
		''' <summary>
		''' These constant strings identify the catalog form and its record type for this save
		''' activity.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Business Process Output Mail Merge Multiple Label Files Add Form"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Specifies options for downloading multiple label for a mail merge of a particular business process output."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Business Process Output"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return ""
			End Get
		End Property
	End Class
	
End Namespace
