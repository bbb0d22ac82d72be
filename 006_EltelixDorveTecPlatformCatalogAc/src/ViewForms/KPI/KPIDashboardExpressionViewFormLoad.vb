' Workflow activity that loads the KPI dashboard expression form. ViewFormLoad calls
' ExecuteDataFormLoad, which returns the result of the client form's LoadData for the given
' provider and record id. The constant properties describe it.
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
	ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "KPIDashboardExpressionViewForm (Load)")> _
	Public NotInheritable Class KPIDashboardExpressionViewFormLoad 
		Inherits ViewFormLoad(Of KPIDashboardExpressionViewFormData)
		
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As KPIDashboardExpressionViewFormData
			Return KPIDashboardExpressionViewForm.LoadData(provider, recordId)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "KPI Dashboard Expression View Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Expression data form for the KPI dashboard."
			End Get
		End Property

		''' <summary>
		''' Five load activities in this document report "KPI" as their record type: the dashboard
		''' expression, instance list detail, instances expression, page expression and view forms.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "KPI"
			End Get
		End Property
	End Class

End Namespace
