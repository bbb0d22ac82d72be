' Exposes only the load step of the KPI instance edit form as a workflow activity. Given a
' provider and record id from the EditFormLoad base, it returns the form data fetched by the web
' API client. Its name, description and record type are identical to KpiInstanceEditForm's, so
' both describe the same spec.
Imports System
Imports System.Activities
Imports System.ComponentModel
Imports System.ComponentModel.Design.Serialization
Imports System.ComponentModel.Composition
Imports System.Workflow.Activities
Imports System.Workflow.Runtime
Imports System.Workflow.ComponentModel
Imports System.Workflow.ComponentModel.Design
Imports System.Workflow.ComponentModel.Compiler
Imports System.ComponentModel.Composition.Hosting
Imports Microsoft.VisualBasic
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.KPIInstance
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "KpiInstanceEditForm (Load)")> _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
	<System.ComponentModel.Designer(GetType(EditFormLoadDesigner))> _
	Public NotInheritable Class KpiInstanceEditFormLoad
		Inherits EditFormLoad(Of WebApiClient.EditForms.KPIInstance.KpiInstanceEditFormData)

		''' <summary>
		''' Delegates entirely to the client-side LoadData; context is unused, and any failure from
		''' the call propagates unchanged.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As WebApiClient.EditForms.KPIInstance.KpiInstanceEditFormData
			Return WebApiClient.EditForms.KPIInstance.KpiInstanceEditForm.LoadData(provider, recordId)
		End Function

		''' <summary>
		''' This literal is the same on every call and should be kept in step with
		''' KpiInstanceEditForm.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Kpi Instance Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Data form for editing a kpi instance."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "KPI Instance"
			End Get
		End Property

	End Class

End Namespace
