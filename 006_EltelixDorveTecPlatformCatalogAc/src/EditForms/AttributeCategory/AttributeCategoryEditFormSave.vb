' Declares the save activity for AttributeCategoryEditFormData, with all saving logic inherited
' from EditFormSave(Of T). It contributes only the spec name, description and record type as
' constants. These match AttributeCategoryEditForm and AttributeCategoryEditFormLoad in this
' document, so a change to one copy should be repeated in the others to keep the three activities
' consistent.
Option Strict On
Imports System
Imports System.Activities
Imports System.Activities.Validation
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Security
Imports System.Security.Permissions
Imports Eltelix.DorveTec.Workflow.Core

Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.AttributeCategory
''' <summary>
''' A workflow activity that saves <see cref="Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.AttributeCategory.AttributeCategoryEditFormData">AttributeCategoryEditFormData (global)</see> into the database.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "AttributeCategoryEditForm (Save)")> _
<Designer(GetType(EditFormSaveDesigner))> _
<CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")> _
Public NotInheritable Class AttributeCategoryEditFormSave
	Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSave(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.AttributeCategory.AttributeCategoryEditFormData)

	''' <summary>Name of the catalog spec</summary>
	Public overrides ReadOnly Property CatalogSpecName() As String
		Get
			' Differs from the AttributeCategoryEditForm2 spec name only by lacking the trailing
			' 2.
			Return "Attribute Category Edit Form"
		End Get
	end Property

	''' <summary>Description of the catalog spec</summary>
	Public overrides ReadOnly Property CatalogSpecDescription() As String
		Get
			Return "Dataform for editting an attribute category"
		End Get
	end Property

	''' <summary>Context record type</summary>
	Public overrides ReadOnly Property CatalogSpecRecordType() As String
		Get
			' The same record type is returned by every attribute category activity in this
			' document.
			Return "Attribute Category"
		End Get
	end Property
End Class
End Namespace
