' Retrieves data for the States page as a workflow activity. The ViewFormLoad(Of
' StatesPageViewFormData) base calls ExecuteDataFormLoad, which hands the provider and record ID
' to StatesPageViewForm.LoadData. The loaded data is returned untouched. Name, description and
' record type are fixed strings.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.Country
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.Country
	<Designer(GetType(ViewFormLoadDesigner))> _
	<GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "StatesPageViewForm (Load)")> _
	Public NotInheritable Class StatesPageViewFormLoad
		Inherits ViewFormLoad(Of StatesPageViewFormData)

		''' <summary>
		''' No validation or error handling takes place. Whatever LoadData returns or throws passes
		''' straight through this step.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As StatesPageViewFormData
			Dim result As StatesPageViewFormData
			result = StatesPageViewForm.LoadData(provider, recordId)
			Return result
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "States Page View Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Returns data used by the States page."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				' The record type is "Country", although the form itself supplies data for the
				' States page.
				Return "Country"
			End Get
		End Property
	End Class
End Namespace
