' Workflow activity that loads the RSS page expression form for a data list within a context. It
' follows the same ViewFormLoad pattern as the other load activities: ExecuteDataFormLoad forwards
' the provider and record id to LoadData and returns the result. The constant properties only
' describe the form.
#Region " Imports "

Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.DataListWithContext
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

#End Region

Namespace ViewForms.DataListWithContext

	<Designer(GetType(ViewFormLoadDesigner)), _
	GeneratedCode("BBMetalWeb", "2010.4.02.0"), _
	ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "RSSDataListPageExpressionForm (Load)")> _
	Public NotInheritable Class RSSDataListPageExpressionFormLoad
		Inherits ViewFormLoad(Of RSSDataListPageExpressionFormData)

		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As RSSDataListPageExpressionFormData
			Return RSSDataListPageExpressionForm.LoadData(provider, recordId)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "RSS data list page expression form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Provides data about the rss definition for a given data list and context"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				' This record type differs from the plain data list forms in this document. The id
				' passed to ExecuteDataFormLoad is catalogued as a data list with context.
				Return "Data List with Context"
			End Get
		End Property
	End Class

End Namespace
