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
''' A workflow activity that loads <see cref="Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.AttributeCategory.AttributeCategoryEditFormData">AttributeCategoryEditFormData (global)</see> from the server.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "AttributeCategoryEditForm (Load)")> _
<Designer(GetType(EditFormLoadDesigner))> _
<CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.4.02.0")> _
Public NotInheritable Class AttributeCategoryEditFormLoad
	Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.AttributeCategory.AttributeCategoryEditFormData)

	''' <summary>Called by the generated workflow to load the AttributeCategoryEditFormData type</summary>
	''' <param name="context">The CodeActivityContext for this workflow activity.</param>
	''' <param name="provider">Service provider to use to talk to the server.</param>
	''' <param name="recordId">ID of the record to load.</param>
	Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.AttributeCategory.AttributeCategoryEditFormData
		' The record ID is handed to LoadData exactly as received. It is not parsed or checked
		' here, so an empty or malformed ID is not caught by this activity.
		Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.AttributeCategory.AttributeCategoryEditForm.LoadData(provider, recordId)
	End Function

	''' <summary>Name of the catalog spec</summary>
	Public overrides ReadOnly Property CatalogSpecName() As String
		Get
			' Name, description and record type repeat those of the Save and Edit activities for
			' this form. Change them together so the activities keep describing one spec.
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
