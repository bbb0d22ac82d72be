' Workflow activity that loads status and trend detail for one item of the KPI instance data list.
' ExecuteDataFormLoad forwards the provider and record id to the client form's LoadData and
' returns its typed data. The catalog properties are fixed.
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
	ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "KPIInstanceListDetailViewForm (Load)")> _
	Public NotInheritable Class KPIInstanceListDetailViewFormLoad 
		Inherits ViewFormLoad(Of KPIInstanceListDetailViewFormData)
		
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As KPIInstanceListDetailViewFormData
			Return KPIInstanceListDetailViewForm.LoadData(provider, recordId)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "KPI Instance List Detail View Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Shows the status and trend detail information for an item in the KPI instance data list."
			End Get
		End Property

		''' <summary>
		''' The record type here is KPI, not KPI Instance as reported by
		''' KPIInstanceSummaryViewFormLoad, even though the description refers to an instance list
		''' item.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "KPI"
			End Get
		End Property
	End Class

End Namespace
