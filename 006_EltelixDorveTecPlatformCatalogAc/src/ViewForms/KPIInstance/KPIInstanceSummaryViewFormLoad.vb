' Workflow activity that loads summary status and trend data for a single KPI instance.
' ExecuteDataFormLoad forwards the provider and record id to the client form's shared LoadData and
' returns the typed data. The catalog properties supply fixed text.
#Region " Imports "

Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.KPIInstance
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

#End Region

Namespace ViewForms.KPIInstance
	
	<Designer(GetType(ViewFormLoadDesigner)), _
	GeneratedCode("BBMetalWeb", "2010.4.02.0"), _
	ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "KPIInstanceSummaryViewForm (Load)")> _
	Public NotInheritable Class KPIInstanceSummaryViewFormLoad 
		Inherits ViewFormLoad(Of KPIInstanceSummaryViewFormData)
		
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As KPIInstanceSummaryViewFormData
			Return KPIInstanceSummaryViewForm.LoadData(provider, recordId)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "KPI Instance Summary View Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Shows the status and trend detail information for the given KPI instance."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				' This is the only load activity in this document that reports KPI Instance as its
				' record type. The KPI forms above report plain KPI.
				Return "KPI Instance"
			End Get
		End Property
	End Class

End Namespace
