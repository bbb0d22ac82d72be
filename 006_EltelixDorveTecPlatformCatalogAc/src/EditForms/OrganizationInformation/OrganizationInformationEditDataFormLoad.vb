' Exposes the load step of the organization information edit form as a workflow activity. It
' returns the form data that the web API client fetches for a record id. The class has no
' arguments and no assign override, so it can read a record's form data but cannot set any field
' on it.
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

Namespace EditForms.OrganizationInformation
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "OrganizationInformationEditDataForm (Load)")> _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
	<System.ComponentModel.Designer(GetType(EditFormLoadDesigner))> _
	Public NotInheritable Class OrganizationInformationEditDataFormLoad
		Inherits EditFormLoad(Of WebApiClient.EditForms.OrganizationInformation.OrganizationInformationEditDataFormData)

		''' <summary>
		''' Passes provider and recordId to the client-side LoadData of the same-named form type and
		''' returns the result as is; context is never read.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As WebApiClient.EditForms.OrganizationInformation.OrganizationInformationEditDataFormData
			Return WebApiClient.EditForms.OrganizationInformation.OrganizationInformationEditDataForm.LoadData(provider, recordId)
		End Function

		''' <summary>
		''' Fixed catalog metadata: all three properties return literals that never vary per record
		''' or per call.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Organization Information Edit Data Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Edits organization information"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Organization Information"
			End Get
		End Property

	End Class

End Namespace
