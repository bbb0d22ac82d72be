' Workflow activity that loads the details of an import process. ExecuteDataFormLoad hands the
' provider and record id to the client form's LoadData, and the catalog properties describe the
' form with constants.
#Region " Imports "

Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.ImportProcess
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

#End Region

Namespace ViewForms.ImportProcess

	<Designer(GetType(ViewFormLoadDesigner)), _
	GeneratedCode("BBMetalWeb", "2010.4.02.0"), _
	ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "ImportProcessViewForm (Load)")> _
	Public NotInheritable Class ImportProcessViewFormLoad
		Inherits ViewFormLoad(Of ImportProcessViewFormData)

		''' <summary>
		''' The id goes through unchanged and nothing is caught. An invalid id, or a failing service
		''' call inside LoadData, surfaces as an exception from this activity.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ImportProcessViewFormData
			Return ImportProcessViewForm.LoadData(provider, recordId)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Import Process View Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "View the details of an import process."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Import Process"
			End Get
		End Property
	End Class

End Namespace
