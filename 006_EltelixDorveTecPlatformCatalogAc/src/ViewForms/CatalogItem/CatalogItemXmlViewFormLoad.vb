' Wraps the loading of a catalog item's XML view data as a workflow activity. The ViewFormLoad
' base calls ExecuteDataFormLoad, which relies entirely on CatalogItemXmlViewForm.LoadData. The
' result is returned without inspection. The catalog properties are plain constant strings.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.CatalogItem
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.CatalogItem
	<GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
	<Designer(GetType(ViewFormLoadDesigner))> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "CatalogItemXmlViewForm (Load)")> _
	Public NotInheritable Class CatalogItemXmlViewFormLoad
		Inherits ViewFormLoad(Of CatalogItemXmlViewFormData)

		''' <summary>
		''' Provider and recordId pass straight through with no checks. Whatever LoadData yields, or
		''' throws, is what this step produces.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As CatalogItemXmlViewFormData
			Dim result As CatalogItemXmlViewFormData
			result = CatalogItemXmlViewForm.LoadData(provider, recordId)
			Return result
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Catalog Item Xml View Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Displays the xml for the given catalog item."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				' Fixed record type returned on every read.
				Return "Catalog Item"
			End Get
		End Property
	End Class
End Namespace
