' Workflow activity that loads the general view data for a search list record. The base
' ViewFormLoad is fixed to SearchListViewFormData; one override performs the load through
' SearchListViewForm.LoadData, and three properties give constant catalog metadata. Nothing is
' cached, so each execution issues its own call with the provider it is given.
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
''' The label follows the same "name (Load)" pattern as the other activities in this set.
''' </summary>
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "SearchListViewForm (Load)")> _
<Designer(GetType(ViewFormLoadDesigner))> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
Public NotInheritable Class SearchListViewFormLoad
	Inherits ViewFormLoad(Of SearchListViewFormData)
	
		''' <summary>
		''' The record id reaches LoadData unvalidated, and the workflow context is never used.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As SearchListViewFormData
			Return SearchListViewForm.LoadData(provider, recordId)
		End Function
		
		Public Overrides ReadOnly Property CatalogSpecName() As String
				Get
						Return "Search List View Form"
				End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
				Get
						Return "Displays information about the given search list."
				End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
				Get
						Return "Search List"
				End Get
		End Property
End Class

End Namespace
