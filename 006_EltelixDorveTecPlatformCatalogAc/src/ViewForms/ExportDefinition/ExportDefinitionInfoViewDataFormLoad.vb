' Workflow activity that returns information about an export definition. ViewFormLoad supplies the
' provider and record id to ExecuteDataFormLoad, which passes both straight to the client form's
' shared LoadData. The catalog properties give the form's fixed name, description and record type.
#Region " Imports "

Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.ExportDefinition
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

#End Region

Namespace ViewForms.ExportDefinition

	<Designer(GetType(ViewFormLoadDesigner)), _
	GeneratedCode("BBMetalWeb", "2010.4.02.0"), _
	ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "ExportDefinitionInfoViewDataForm (Load)")> _
	Public NotInheritable Class ExportDefinitionInfoViewDataFormLoad
		Inherits ViewFormLoad(Of ExportDefinitionInfoViewDataFormData)

		''' <summary>
		''' There is no caching or transformation here. Each run makes a fresh LoadData call and
		''' returns whatever object it produces, including Nothing if LoadData returns that.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ExportDefinitionInfoViewDataFormData
			Return ExportDefinitionInfoViewDataForm.LoadData(provider, recordId)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Export Definition Info View Data Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Returns information about an export definition."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Export Definition"
			End Get
		End Property
	End Class

End Namespace
