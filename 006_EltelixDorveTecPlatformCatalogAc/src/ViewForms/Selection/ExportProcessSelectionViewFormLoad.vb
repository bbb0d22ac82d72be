' Workflow activity that, per its catalog description, resolves a selection id to a record type
' name and id, using the catalog client's ExportProcessSelectionViewForm. Its record type is
' "Selection", so recordId here is a selection's id rather than an export process's. The override
' returns LoadData's result directly, and there is no state to manage.
Imports System
Imports System.ComponentModel
Imports System.Activities

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.Selection
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.Selection

''' <summary>
''' Same icon resource as every other load activity in this set.
''' </summary>
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "ExportProcessSelectionViewForm (Load)")> _
<Designer(GetType(ViewFormLoadDesigner))> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
Public NotInheritable Class ExportProcessSelectionViewFormLoad
	Inherits ViewFormLoad(Of ExportProcessSelectionViewFormData)
	
		''' <summary>
		''' Passes provider and recordId straight through; errors from LoadData are not caught here.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ExportProcessSelectionViewFormData
			Return ExportProcessSelectionViewForm.LoadData(provider, recordId)
		End Function
		
		Public Overrides ReadOnly Property CatalogSpecName() As String
				Get
						Return "Export Process Selection View Form"
				End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
				Get
						Return "Returns the record type name and id from a given selection id."
				End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
				Get
						Return "Selection"
				End Get
		End Property
End Class

End Namespace
