' Loads a country address format detail view as a workflow activity. The ViewFormLoad(Of
' CountryAddressFormatDetailViewData) base runs the step and calls ExecuteDataFormLoad. That
' method forwards to CountryAddressFormatDetailView.LoadData. The catalog properties hold only
' constant text.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.CountryAddressFormat
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.CountryAddressFormat
	<Designer(GetType(ViewFormLoadDesigner))> _
	<GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "CountryAddressFormatDetailView (Load)")> _
	Public NotInheritable Class CountryAddressFormatDetailViewLoad
		Inherits ViewFormLoad(Of CountryAddressFormatDetailViewData)

		''' <summary>
		''' Provider and recordId are passed through exactly as received, and the result is
		''' LoadData's return value. Nothing here checks for a null or empty ID.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As CountryAddressFormatDetailViewData
			Dim result As CountryAddressFormatDetailViewData
			result = CountryAddressFormatDetailView.LoadData(provider, recordId)
			Return result
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Country Address Format Detail View"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "View form for use with the country address format datalist on Countries Page."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				' Differs from the States page loader's "Country" type, although both relate to
				' country data.
				Return "Country Address Format"
			End Get
		End Property
	End Class
End Namespace
