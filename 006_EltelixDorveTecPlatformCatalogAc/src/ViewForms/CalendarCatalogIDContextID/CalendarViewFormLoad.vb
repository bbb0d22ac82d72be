' Loads calendar view data as a workflow activity. The ViewFormLoad(Of CalendarViewFormData) base
' invokes ExecuteDataFormLoad, which passes the provider and record ID straight to
' CalendarViewForm.LoadData. The catalog name, description and record type are returned as fixed
' strings.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.CalendarCatalogIDContextID
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.CalendarCatalogIDContextID
	<GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "CalendarViewForm (Load)")> _
	<Designer(GetType(ViewFormLoadDesigner))> _
	Public NotInheritable Class CalendarViewFormLoad
		Inherits ViewFormLoad(Of CalendarViewFormData)

		''' <summary>
		''' The return value comes from LoadData unchanged. Errors from that call are not handled
		''' here and reach the workflow.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As CalendarViewFormData
			Dim result As CalendarViewFormData
			result = CalendarViewForm.LoadData(provider, recordId)
			Return result
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Calendar View Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Displays a calendar represented by the specified calendar spec."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				' The record type is a composite label joining a catalog ID and a context ID. The
				' single recordId string is still forwarded as received.
				Return "Calendar Catalog ID + Context ID"
			End Get
		End Property
	End Class
End Namespace
