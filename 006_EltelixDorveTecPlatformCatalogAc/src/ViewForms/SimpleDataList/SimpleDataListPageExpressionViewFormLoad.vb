' Workflow activity that loads page-expression data for a simple data list, which its catalog
' description ties to the definition page. The generic base is bound to
' SimpleDataListPageExpressionViewFormData, and the one override delegates to
' SimpleDataListPageExpressionViewForm.LoadData. Three constant properties describe the form to
' the catalog, and the activity holds no state.
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Activities

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.SimpleDataList
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.SimpleDataList

''' <summary>
''' Designer is listed before the toolbox attribute here; the order does not change behaviour.
''' </summary>
<Designer(GetType(ViewFormLoadDesigner))> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "SimpleDataListPageExpressionViewForm (Load)")> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
Public NotInheritable Class SimpleDataListPageExpressionViewFormLoad
	Inherits ViewFormLoad(Of SimpleDataListPageExpressionViewFormData)
	
		''' <summary>
		''' The context goes unused; the typed result, or any exception, comes straight from
		''' LoadData.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As SimpleDataListPageExpressionViewFormData
			Return SimpleDataListPageExpressionViewForm.LoadData(provider, recordId)
		End Function
		
		Public Overrides ReadOnly Property CatalogSpecName() As String
				Get
						Return "Simple Data List Page Expression View Form"
				End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
				Get
						Return "Provides data for use by the Simple Data List Definition Page."
				End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
				Get
						Return "Simple Data List"
				End Get
		End Property
End Class

End Namespace
