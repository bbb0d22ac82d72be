' Acts as a workflow activity that loads summary data for the latest status of a business process.
' Execution flows from the ViewFormLoad base into ExecuteDataFormLoad, then into
' MostRecentBusinessProcessStatusViewForm.LoadData. The result travels back up the same path. The
' three catalog properties return constant descriptive text and hold no state.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.BusinessProcessStatus
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.BusinessProcessStatus
	<GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "MostRecentBusinessProcessStatusViewForm (Load)")> _
	<Designer(GetType(ViewFormLoadDesigner))> _
	Public NotInheritable Class MostRecentBusinessProcessStatusViewFormLoad
		Inherits ViewFormLoad(Of MostRecentBusinessProcessStatusViewFormData)

		''' <summary>
		''' Performs no validation or transformation. A null, empty or unknown recordId is left for
		''' LoadData to handle, and any exception it raises is not caught here.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As MostRecentBusinessProcessStatusViewFormData
			Dim result As MostRecentBusinessProcessStatusViewFormData
			result = MostRecentBusinessProcessStatusViewForm.LoadData(provider, recordId)
			Return result
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Most Recent Business Process Status View Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Displays summary information for the most recent status for a given business process."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				' Constant record type, read each time the base asks for it.
				Return "Business Process Status"
			End Get
		End Property
	End Class
End Namespace
