' Declares the save activity for DefaultHomePageSettingsEditData, with all of its saving behaviour
' inherited from EditFormSave(Of T). This class only supplies the spec name, description and
' record type as constants. The same three strings are returned by the edit and load activities
' for this form in this document, so changing one copy without the others leaves the activities
' describing the form differently.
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

Namespace EditForms.ApplicationUser
''' <summary>
''' A workflow activity that saves <see cref="Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ApplicationUser.DefaultHomePageSettingsEditData">DefaultHomePageSettingsEditData (global)</see> into the database.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "DefaultHomePageSettingsEdit (Save)")> _
<Designer(GetType(EditFormSaveDesigner))> _
<CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")> _
Public NotInheritable Class DefaultHomePageSettingsEditSave
	Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSave(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ApplicationUser.DefaultHomePageSettingsEditData)

	''' <summary>Name of the catalog spec</summary>
	Public overrides ReadOnly Property CatalogSpecName() As String
		Get
			' Identical to the name returned by DefaultHomePageSettingsEdit and
			' DefaultHomePageSettingsEditLoad.
			Return "Default Home Page Settings Edit"
		End Get
	end Property

	''' <summary>Description of the catalog spec</summary>
	Public overrides ReadOnly Property CatalogSpecDescription() As String
		Get
			Return "Edits the settings used by the system default home page for the current user."
		End Get
	end Property

	''' <summary>Context record type</summary>
	Public overrides ReadOnly Property CatalogSpecRecordType() As String
		Get
			' Matches the record type of the edit and load activities, so all three declare the
			' same context record type.
			Return "Application User"
		End Get
	end Property
End Class
End Namespace
