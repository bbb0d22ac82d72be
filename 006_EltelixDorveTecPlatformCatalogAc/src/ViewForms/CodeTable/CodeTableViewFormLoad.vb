' Loads general code table view data as a workflow activity. The ViewFormLoad base calls
' ExecuteDataFormLoad, which passes its provider and record ID to CodeTableViewForm.LoadData. The
' loaded object is returned directly. The three catalog properties supply constant metadata.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.CodeTable
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.CodeTable
	<GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
	<Designer(GetType(ViewFormLoadDesigner))> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "CodeTableViewForm (Load)")> _
	Public NotInheritable Class CodeTableViewFormLoad
		Inherits ViewFormLoad(Of CodeTableViewFormData)

		''' <summary>
		''' Arguments go to LoadData as received. For example, recordId "X" leads to
		''' CodeTableViewForm.LoadData(provider, "X") and returns its result.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As CodeTableViewFormData
			Dim result As CodeTableViewFormData
			result = CodeTableViewForm.LoadData(provider, recordId)
			Return result
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Code Table View Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Displays information about the given code table."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				' Fixed string on every read.
				Return "Code Table"
			End Get
		End Property
	End Class
End Namespace
