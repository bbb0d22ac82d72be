' Workflow activity that loads report page-expression data for a record id by delegating to the
' catalog client's ReportPageExpressionViewForm.LoadData. Its catalog description ties the data to
' the report definition page, and its record type matches the other Report forms here. The
' activity holds no fields, so each run depends only on the provider and id passed in.
Imports System
Imports System.ComponentModel
Imports System.Activities

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.Report
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.Report

''' <summary>
''' The Designer and toolbox attributes appear in the opposite order from ReportViewFormLoad;
''' attribute order has no effect.
''' </summary>
<Designer(GetType(ViewFormLoadDesigner))> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "ReportPageExpressionViewForm (Load)")> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
Public NotInheritable Class ReportPageExpressionViewFormLoad
	Inherits ViewFormLoad(Of ReportPageExpressionViewFormData)
	
		''' <summary>
		''' Returns whatever LoadData yields for recordId without checking it; context is not read.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ReportPageExpressionViewFormData
			Return ReportPageExpressionViewForm.LoadData(provider, recordId)
		End Function
		
		Public Overrides ReadOnly Property CatalogSpecName() As String
				Get
						Return "Report Page Expression View Form"
				End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
				Get
						Return "Provides data for use by the Report Definition Page."
				End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
				Get
						Return "Report"
				End Get
		End Property
End Class

End Namespace
