' Defines a workflow save activity for ConstituentSpouseAddForm2Data that adds no members beyond
' catalog metadata. All save behaviour is inherited from AddFormSave. Its four strings repeat
' those of ConstituentSpouseAddForm2Load, so the two activities describe the same form.
Option Strict On
Option Explicit On
Imports System
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship
Namespace AddForms.Relationship
	
	''' <summary>
	''' Sealed, with attributes that only set generation info, the designer and the toolbox icon and
	''' label.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
	 System.ComponentModel.Designer(GetType(AddFormSaveDesigner)),  _
	 Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentSpouseAddForm2 (Save)")>  _
	Public NotInheritable Class ConstituentSpouseAddForm2Save
		Inherits AddFormSave(Of ConstituentSpouseAddForm2Data)
		
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituent Spouse Add Form 2"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This form is used to add a spouse relationship record to a given constituent record."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Relationship"
			End Get
		End Property
		
		''' <summary>
		''' Like the load activity, it names Constituent as the context record type.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return "Constituent"
			End Get
		End Property
	End Class
End Namespace
