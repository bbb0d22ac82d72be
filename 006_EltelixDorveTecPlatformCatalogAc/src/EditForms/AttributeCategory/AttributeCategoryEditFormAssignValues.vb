' Sets the NAME field of an AttributeCategoryEditFormData object from a workflow argument by
' overriding the AssignValuesToFormData hook of FormDataAssignValues(Of T).
Option Strict On
Imports System
Imports System.Activities
Imports System.Activities.Validation
Imports System.ComponentModel.Design
Imports System.Security
Imports System.Security.Permissions
Imports Eltelix.DorveTec.Workflow.Core

Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.AttributeCategory
''' <summary>
''' AttributeCategoryEditFormAssignValues catalog activity.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "AttributeCategoryEditForm (Assign Values)")> _
<CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")> _
Public NotInheritable Class AttributeCategoryEditFormAssignValues
	Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.AttributeCategory.AttributeCategoryEditFormData)

	''' <summary>
	''' String argument whose bound expression may evaluate to Nothing.
	''' </summary>
	Public Property NAME As InArgument(Of String)

	''' <summary>Assign values from activity's arguments into dataform data</summary>
	Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.AttributeCategory.AttributeCategoryEditFormData)
		' The check is on the Expression, so an unbound argument leaves fd.NAME as loaded, while a
		' bound expression that yields Nothing replaces the existing name with Nothing.
		If Me.NAME.Expression IsNot Nothing Then
			fd.NAME = Me.NAME.Get(context)
		End If
	End Sub
End Class
End Namespace
