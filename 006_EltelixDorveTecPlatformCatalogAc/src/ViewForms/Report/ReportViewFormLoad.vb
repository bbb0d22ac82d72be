' Workflow activity that loads the general report view data for a given record id. The sealed
' class fixes the base ViewFormLoad to ReportViewFormData and supplies one load override plus
' three constant catalog properties. The load goes straight to ReportViewForm.LoadData, with
' nothing cached between runs.
Imports System
Imports System.ComponentModel
Imports System.Activities

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.Report
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.Report

''' <summary>
''' The label "ReportViewForm (Load)" follows the same "name (Load)" pattern as each sibling
''' activity.
''' </summary>
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "ReportViewForm (Load)")> _
<Designer(GetType(ViewFormLoadDesigner))> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
Public NotInheritable Class ReportViewFormLoad
	Inherits ViewFormLoad(Of ReportViewFormData)
	
		''' <summary>
		''' The provider and record id are forwarded unchanged, so an empty or unknown id is
		''' LoadData's to handle.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ReportViewFormData
			Return ReportViewForm.LoadData(provider, recordId)
		End Function
		
		Public Overrides ReadOnly Property CatalogSpecName() As String
				Get
						Return "Report View Form"
				End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
				Get
						Return "Displays information about the given report."
				End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
				Get
						Return "Report"
				End Get
		End Property
End Class

End Namespace
