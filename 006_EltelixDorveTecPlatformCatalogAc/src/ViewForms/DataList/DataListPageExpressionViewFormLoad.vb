' Workflow activity that loads the page expression view form for a data list. ExecuteDataFormLoad
' is the only step that touches data: it forwards the provider and record id to the client form's
' LoadData and returns the typed data unchanged. The catalog properties return fixed text.
#Region " Imports "

Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.DataList
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

#End Region

Namespace ViewForms.DataList
	
	<Designer(GetType(ViewFormLoadDesigner)), _
	GeneratedCode("BBMetalWeb", "2010.4.02.0"), _
	ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "DataListPageExpressionViewForm (Load)")> _
	Public NotInheritable Class DataListPageExpressionViewFormLoad 
		Inherits ViewFormLoad(Of DataListPageExpressionViewFormData)
		
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As DataListPageExpressionViewFormData
			Return DataListPageExpressionViewForm.LoadData(provider, recordId)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Data List Page Expression View Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Provides data for use by the Data List Definition Page."
			End Get
		End Property

		''' <summary>
		''' This record type matches the one reported by DataListViewFormLoad and
		''' DataListApiViewDataFormLoad. All three forms are therefore catalogued under the same
		''' record type.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Data List"
			End Get
		End Property
	End Class

End Namespace
