' Declares the save activity for AttributeCategoryEditForm2Data, with the save itself inherited
' from EditFormSave(Of T). It adds only three constant strings describing the catalog spec. These
' match those of AttributeCategoryEditForm2Load, and the description and record type also match
' the AttributeCategoryEditForm activities, so the spec name is the only value that tells the two
' forms apart.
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
''' A workflow activity that saves <see cref="Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.AttributeCategory.AttributeCategoryEditForm2Data">AttributeCategoryEditForm2Data (global)</see> into the database.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "AttributeCategoryEditForm2 (Save)")> _
<Designer(GetType(EditFormSaveDesigner))> _
<CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")> _
Public NotInheritable Class AttributeCategoryEditForm2Save
	Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSave(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.AttributeCategory.AttributeCategoryEditForm2Data)

	''' <summary>Name of the catalog spec</summary>
	Public overrides ReadOnly Property CatalogSpecName() As String
		Get
			' The trailing 2 is the only difference from the AttributeCategoryEditForm spec name,
			' so it must stay distinct for the two forms to be told apart.
			Return "Attribute Category Edit Form 2"
		End Get
	end Property

	''' <summary>Description of the catalog spec</summary>
	Public overrides ReadOnly Property CatalogSpecDescription() As String
		Get
			' Same description text as the AttributeCategoryEditForm activities.
			Return "Dataform for editting an attribute category"
		End Get
	end Property

	''' <summary>Context record type</summary>
	Public overrides ReadOnly Property CatalogSpecRecordType() As String
		Get
			' Same record type as the other attribute category activities in this document.
			Return "Attribute Category"
		End Get
	end Property
End Class
End Namespace
