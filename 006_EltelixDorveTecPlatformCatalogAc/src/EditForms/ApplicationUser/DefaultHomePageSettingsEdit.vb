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
''' DefaultHomePageSettingsEdit catalog activity.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "DefaultHomePageSettingsEdit")> _
<Designer(GetType(EditFormDesigner))> _
<CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")> _
Public NotInheritable Class DefaultHomePageSettingsEdit
	Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditForm(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ApplicationUser.DefaultHomePageSettingsEditData)

	''' <summary>
	''' Nullable Booleans let a bound expression supply no value as well as True or False.
	''' </summary>
	Public Property RESETTODEFAULT As InArgument(Of System.Nullable(Of Boolean))

	Public Property DISPLAYFAVORITES As InArgument(Of System.Nullable(Of Boolean))

	''' <summary>Assign values from activity's arguments into dataform data</summary>
	Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ApplicationUser.DefaultHomePageSettingsEditData)
		' Same rule as DefaultHomePageSettingsEditAssignValues: only bound arguments overwrite
		' fields. Keep both copies of this logic identical so the two activities fill the form the
		' same way.
		If Me.RESETTODEFAULT.Expression IsNot Nothing Then
			fd.RESETTODEFAULT = Me.RESETTODEFAULT.Get(context)
		End If
		If Me.DISPLAYFAVORITES.Expression IsNot Nothing Then
			fd.DISPLAYFAVORITES = Me.DISPLAYFAVORITES.Get(context)
		End If
	End Sub

	''' <summary>Called by the generated workflow to load the DefaultHomePageSettingsEditData type</summary>
	''' <param name="context">The CodeActivityContext for this workflow activity.</param>
	''' <param name="provider">Service provider to use to talk to the server.</param>
	''' <param name="recordId">ID of the record to load.</param>
	Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ApplicationUser.DefaultHomePageSettingsEditData
		' Uses the same LoadData call as DefaultHomePageSettingsEditLoad and passes the record ID
		' unchanged, without parsing or checking it.
		Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ApplicationUser.DefaultHomePageSettingsEdit.LoadData(provider, recordId)
	End Function

	''' <summary>Name of the catalog spec</summary>
	Public overrides ReadOnly Property CatalogSpecName() As String
		Get
			' Name, description and record type repeat those of the Load and Save activities for
			' this form; change them together.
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
			Return "Application User"
		End Get
	end Property
End Class
End Namespace
