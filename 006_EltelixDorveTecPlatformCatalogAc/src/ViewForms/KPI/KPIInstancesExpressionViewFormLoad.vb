' Workflow activity that loads the KPI instances expression form. ExecuteDataFormLoad forwards the
' provider and record id that ViewFormLoad supplies to the client form's shared LoadData.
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
	ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "KPIInstancesExpressionViewForm (Load)")> _
	Public NotInheritable Class KPIInstancesExpressionViewFormLoad 
		Inherits ViewFormLoad(Of KPIInstancesExpressionViewFormData)
		
		''' <summary>
		''' The method returns whatever LoadData produces, with no change. Any null handling or
		''' shaping of the data has to happen in the client form or in the caller.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As KPIInstancesExpressionViewFormData
			Return KPIInstancesExpressionViewForm.LoadData(provider, recordId)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "KPI Instances Expression View Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Expression data form for the KPI instances."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "KPI"
			End Get
		End Property
	End Class

End Namespace
