' Workflow activity that loads page-expression data for a search list, described in the catalog as
' serving the search list definition page. A single override hands the provider and record id to
' SearchListPageExpressionViewForm.LoadData and returns its SearchListPageExpressionViewFormData.
' No fields exist, so nothing carries over between executions.
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Activities

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.SearchList
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.SearchList

''' <summary>
''' Attribute order here puts Designer first; that order has no runtime meaning.
''' </summary>
<Designer(GetType(ViewFormLoadDesigner))> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "SearchListPageExpressionViewForm (Load)")> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
Public NotInheritable Class SearchListPageExpressionViewFormLoad
	Inherits ViewFormLoad(Of SearchListPageExpressionViewFormData)
	
		''' <summary>
		''' Forwards its arguments without change and ignores the workflow context.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As SearchListPageExpressionViewFormData
			Return SearchListPageExpressionViewForm.LoadData(provider, recordId)
		End Function
		
		Public Overrides ReadOnly Property CatalogSpecName() As String
				Get
						Return "Search List Page Expression View Form"
				End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
				Get
						' The catalog description text has no trailing period, unlike most sibling
						' descriptions.
						Return "Provides data for use by the Search List Definition page"
				End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
				Get
						Return "Search List"
				End Get
		End Property
End Class

End Namespace
