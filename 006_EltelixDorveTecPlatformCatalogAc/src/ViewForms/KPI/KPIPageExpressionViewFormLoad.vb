' Workflow activity that loads the data for the KPI definition page. ExecuteDataFormLoad delegates
' to the client form's LoadData with the given provider and record id, and the catalog properties
' describe the form with fixed strings.
#Region " Imports "

Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.KPI
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

#End Region

Namespace ViewForms.KPI
	
	<Designer(GetType(ViewFormLoadDesigner)), _
	GeneratedCode("BBMetalWeb", "2010.4.02.0"), _
	ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "KPIPageExpressionViewForm (Load)")> _
	Public NotInheritable Class KPIPageExpressionViewFormLoad 
		Inherits ViewFormLoad(Of KPIPageExpressionViewFormData)
		
		''' <summary>
		''' Only this override depends on the client form type. Swapping the form means changing
		''' this call and the generic argument of ViewFormLoad together.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As KPIPageExpressionViewFormData
			Return KPIPageExpressionViewForm.LoadData(provider, recordId)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "KPI Page Expression View Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Provides data for use by the KPI Definition Page."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "KPI"
			End Get
		End Property
	End Class

End Namespace
