' Copies two optional Boolean settings from workflow arguments into a
' DefaultHomePageSettingsEditData object by overriding the AssignValuesToFormData hook of
' FormDataAssignValues(Of T). Each field is written independently, so a workflow can change one
' setting and leave the other as it was.
Option Strict On
Imports System
Imports System.Activities
Imports System.Activities.Validation
Imports System.ComponentModel.Design
Imports System.Security
Imports System.Security.Permissions
Imports Eltelix.DorveTec.Workflow.Core

Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.ApplicationUser
''' <summary>
''' DefaultHomePageSettingsEditAssignValues catalog activity.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "DefaultHomePageSettingsEdit (Assign Values)")> _
<CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")> _
Public NotInheritable Class DefaultHomePageSettingsEditAssignValues
	Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ApplicationUser.DefaultHomePageSettingsEditData)

	''' <summary>
	''' Nullable Boolean: a bound expression that yields Nothing writes Nothing, which differs from
	''' leaving the argument unbound.
	''' </summary>
	Public Property RESETTODEFAULT As InArgument(Of System.Nullable(Of Boolean))

	Public Property DISPLAYFAVORITES As InArgument(Of System.Nullable(Of Boolean))

	''' <summary>Assign values from activity's arguments into dataform data</summary>
	Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ApplicationUser.DefaultHomePageSettingsEditData)
		' Only a bound argument overwrites the field; for example, with only DISPLAYFAVORITES
		' bound to True, RESETTODEFAULT keeps its existing value and DISPLAYFAVORITES becomes
		' True.
		If Me.RESETTODEFAULT.Expression IsNot Nothing Then
			fd.RESETTODEFAULT = Me.RESETTODEFAULT.Get(context)
		End If
		If Me.DISPLAYFAVORITES.Expression IsNot Nothing Then
			fd.DISPLAYFAVORITES = Me.DISPLAYFAVORITES.Get(context)
		End If
	End Sub
End Class
End Namespace
