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
''' AttributeCategoryEditForm catalog activity.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "AttributeCategoryEditForm")> _
<Designer(GetType(EditFormDesigner))> _
<CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")> _
Public NotInheritable Class AttributeCategoryEditForm
	Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditForm(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.AttributeCategory.AttributeCategoryEditFormData)

	''' <summary>
	''' A bound expression that yields Nothing writes Nothing into NAME. Leaving the argument
	''' unbound keeps the existing name.
	''' </summary>
	Public Property NAME As InArgument(Of String)

	''' <summary>Assign values from activity's arguments into dataform data</summary>
	Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.AttributeCategory.AttributeCategoryEditFormData)
		' Same rule as AttributeCategoryEditFormAssignValues: only a bound argument overwrites the
		' field. Keep both copies of this logic identical so the two activities fill the form the
		' same way.
		If Me.NAME.Expression IsNot Nothing Then
			fd.NAME = Me.NAME.Get(context)
		End If
	End Sub

	''' <summary>Called by the generated workflow to load the AttributeCategoryEditFormData type</summary>
	''' <param name="context">The CodeActivityContext for this workflow activity.</param>
	''' <param name="provider">Service provider to use to talk to the server.</param>
	''' <param name="recordId">ID of the record to load.</param>
	Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.AttributeCategory.AttributeCategoryEditFormData
		' Uses the same LoadData call as AttributeCategoryEditFormLoad and passes the record ID
		' unchanged, without parsing or checking it.
		Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.AttributeCategory.AttributeCategoryEditForm.LoadData(provider, recordId)
	End Function

	''' <summary>Name of the catalog spec</summary>
	Public overrides ReadOnly Property CatalogSpecName() As String
		Get
			' Name, description and record type repeat those of the Load and Save activities for
			' this form; change them together.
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
			Return "Attribute Category"
		End Get
	end Property
End Class
End Namespace
