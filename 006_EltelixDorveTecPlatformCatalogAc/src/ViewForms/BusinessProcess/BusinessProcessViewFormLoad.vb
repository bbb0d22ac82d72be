' Fetches business process view data inside a workflow. ViewFormLoad(Of
' BusinessProcessViewFormData) executes the activity and calls ExecuteDataFormLoad, which
' delegates the whole load to BusinessProcessViewForm.LoadData. The other members are read-only
' constants that describe the catalog spec.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.BusinessProcess
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.BusinessProcess
	''' <summary>
	''' Designer attaches ViewFormLoadDesigner as this activity's editor. ActivityToolboxInfo
	''' supplies an embedded icon resource name and the toolbox label ending in "(Load)".
	''' </summary>
	<GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
	<Designer(GetType(ViewFormLoadDesigner))> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "BusinessProcessViewForm (Load)")> _
	Public NotInheritable Class BusinessProcessViewFormLoad
		Inherits ViewFormLoad(Of BusinessProcessViewFormData)

		''' <summary>
		''' The result is whatever LoadData returns, with nothing added or filtered. A failed call
		''' surfaces as an exception, because nothing here catches it.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As BusinessProcessViewFormData
			Dim result As BusinessProcessViewFormData
			result = BusinessProcessViewForm.LoadData(provider, recordId)
			Return result
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Business Process View Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Displays information about the given business process."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Business Process"
			End Get
		End Property
	End Class
End Namespace
