' Workflow activity that loads site hierarchy details for a site record by delegating to the
' catalog client's SiteHierarchyViewForm.LoadData. The base class is fixed to
' SiteHierarchyViewFormData, and the three catalog properties return constant text. It is the only
' activity in this set with the "Site" record type.
Imports System
Imports System.ComponentModel
Imports System.Activities

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.Site
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace ViewForms.Site

''' <summary>
''' Toolbox metadata follows the same pattern as the other load activities here.
''' </summary>
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "SiteHierarchyViewForm (Load)")> _
<Designer(GetType(ViewFormLoadDesigner))> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
Public NotInheritable Class SiteHierarchyViewFormLoad
	Inherits ViewFormLoad(Of SiteHierarchyViewFormData)
	
		''' <summary>
		''' Returns LoadData's result unchanged; the context argument is not read.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As SiteHierarchyViewFormData
			Return SiteHierarchyViewForm.LoadData(provider, recordId)
		End Function
		
		Public Overrides ReadOnly Property CatalogSpecName() As String
				Get
						Return "Site Hierarchy View Form"
				End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
				Get
						Return "View of site hierarchy details."
				End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
				Get
						Return "Site"
				End Get
		End Property
End Class

End Namespace
