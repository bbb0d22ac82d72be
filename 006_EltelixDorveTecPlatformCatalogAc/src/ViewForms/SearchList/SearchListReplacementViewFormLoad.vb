' Workflow activity that loads data about an existing search list together with its replacement,
' if one exists, per its catalog description. The override calls
' SearchListReplacementViewForm.LoadData with the given provider and record id and returns the
' typed result. Its three catalog properties are constants, and the activity holds no state.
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
''' Shares the toolbox image resource with every other load activity here.
''' </summary>
<Designer(GetType(ViewFormLoadDesigner))> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "SearchListReplacementViewForm (Load)")> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
Public NotInheritable Class SearchListReplacementViewFormLoad
	Inherits ViewFormLoad(Of SearchListReplacementViewFormData)
	
		''' <summary>
		''' Any "no replacement" case is represented inside the returned data by LoadData; this
		''' method does not inspect it.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As SearchListReplacementViewFormData
			Return SearchListReplacementViewForm.LoadData(provider, recordId)
		End Function
		
		Public Overrides ReadOnly Property CatalogSpecName() As String
				Get
						Return "Search List Replacement View Form"
				End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
				Get
						Return "Returns information about an existing searchlist and the corresponding replacement, if any"
				End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
				Get
						Return "Search List"
				End Get
		End Property
End Class

End Namespace
