' Workflow activity that fetches the view data for one report record through the catalog web API
' client. The generic ViewFormLoad base is closed over ReportByNameViewDataFormData, so the single
' load override must return that type. The three read-only properties give the catalog fixed
' strings, and no state is kept between calls.
Imports System
Imports System.ComponentModel
Imports System.Activities

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.Report
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.Report

''' <summary>
''' The toolbox image resource is shared by every load activity in this set; only the "(Load)" label
''' differs.
''' </summary>
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "ReportByNameViewDataForm (Load)")> _
<Designer(GetType(ViewFormLoadDesigner))> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
Public NotInheritable Class ReportByNameViewDataFormLoad
	Inherits ViewFormLoad(Of ReportByNameViewDataFormData)
	
		''' <summary>
		''' The workflow context goes unused; provider and recordId pass straight to LoadData, and
		''' any exception it throws propagates unhandled.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ReportByNameViewDataFormData
			Return ReportByNameViewDataForm.LoadData(provider, recordId)
		End Function
		
		Public Overrides ReadOnly Property CatalogSpecName() As String
				Get
						Return "ReportByName View Data Form"
				End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
				Get
						Return "Views a report record with the specified name."
				End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
				Get
						Return "Report"
				End Get
		End Property
End Class

End Namespace
