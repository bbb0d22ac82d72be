' Workflow activity that loads page-expression data for a smart field, which its catalog
' description ties to the smart field definition page. The sole override delegates to
' SmartFieldPageExpressionViewForm.LoadData and returns the typed data demanded by the closed
' base. Catalog metadata comes from three constant properties, and no state is kept.
Imports System
Imports System.ComponentModel
Imports System.Activities

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.SmartField
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.SmartField

''' <summary>
''' Icon resource and "(Load)" label pattern match the other activities in this set.
''' </summary>
<Designer(GetType(ViewFormLoadDesigner))> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "SmartFieldPageExpressionViewForm (Load)")> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
Public NotInheritable Class SmartFieldPageExpressionViewFormLoad
	Inherits ViewFormLoad(Of SmartFieldPageExpressionViewFormData)
	
		''' <summary>
		''' The workflow context is ignored, and recordId reaches LoadData unchanged and unchecked.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As SmartFieldPageExpressionViewFormData
			Return SmartFieldPageExpressionViewForm.LoadData(provider, recordId)
		End Function
		
		Public Overrides ReadOnly Property CatalogSpecName() As String
				Get
						Return "Smart Field Page Expression View Form"
				End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
				Get
						Return "Provides data for use by the Smart Field Definition page"
				End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
				Get
						Return "Smart Field"
				End Get
		End Property
End Class

End Namespace
