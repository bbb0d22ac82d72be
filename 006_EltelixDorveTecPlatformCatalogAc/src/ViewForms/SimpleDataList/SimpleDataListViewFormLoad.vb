' Workflow activity that loads the general view data of a simple data list record through the
' catalog client. A single override calls SimpleDataListViewForm.LoadData with the provider and
' record id, and returns SimpleDataListViewFormData as required by the closed base type. The
' catalog properties are constants sharing the "Simple Data List" record type with the
' page-expression form.
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Activities

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.SimpleDataList
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.SimpleDataList

''' <summary>
''' The icon resource matches every sibling load activity; only the label varies.
''' </summary>
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "SimpleDataListViewForm (Load)")> _
<Designer(GetType(ViewFormLoadDesigner))> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
Public NotInheritable Class SimpleDataListViewFormLoad
	Inherits ViewFormLoad(Of SimpleDataListViewFormData)
	
		''' <summary>
		''' Nothing is validated or transformed; recordId is used as given.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As SimpleDataListViewFormData
			Return SimpleDataListViewForm.LoadData(provider, recordId)
		End Function
		
		Public Overrides ReadOnly Property CatalogSpecName() As String
				Get
						Return "Simple Data List View Form"
				End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
				Get
						Return "Displays information about the given simple data list."
				End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
				Get
						Return "Simple Data List"
				End Get
		End Property
End Class

End Namespace
