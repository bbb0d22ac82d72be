' Workflow activity that loads search-list view data in its API-oriented form through the catalog
' web API client. The base class is closed over SearchListApiViewDataFormData, and the single
' override delegates to SearchListApiViewDataForm.LoadData. The three catalog properties return
' constants that share the "Search List" record type with the sibling search-list forms.
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Activities

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.SearchList
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.SearchList

''' <summary>
''' The icon resource is identical to that of the other search-list load activities.
''' </summary>
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "SearchListApiViewDataForm (Load)")> _
<Designer(GetType(ViewFormLoadDesigner))> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
Public NotInheritable Class SearchListApiViewDataFormLoad
	Inherits ViewFormLoad(Of SearchListApiViewDataFormData)
	
		''' <summary>
		''' The context parameter is unused; the result is LoadData's return value as-is, and any
		''' thrown exception propagates.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As SearchListApiViewDataFormData
			Return SearchListApiViewDataForm.LoadData(provider, recordId)
		End Function
		
		Public Overrides ReadOnly Property CatalogSpecName() As String
				Get
						Return "Search List Api View Data Form"
				End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
				Get
						Return "Displays Api information about the given search list."
				End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
				Get
						Return "Search List"
				End Get
		End Property
End Class

End Namespace
