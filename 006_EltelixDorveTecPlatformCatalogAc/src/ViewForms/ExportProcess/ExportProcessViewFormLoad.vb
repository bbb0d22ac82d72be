' Workflow activity that loads the details of an export process. ExecuteDataFormLoad delegates to
' the client form's LoadData with the supplied provider and record id, and the constant properties
' describe the form for the catalog.
#Region " Imports "

Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.ExportProcess
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

#End Region

Namespace ViewForms.ExportProcess

	<Designer(GetType(ViewFormLoadDesigner)), _
	GeneratedCode("BBMetalWeb", "2010.4.02.0"), _
	ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "ExportProcessViewForm (Load)")> _
	Public NotInheritable Class ExportProcessViewFormLoad
		Inherits ViewFormLoad(Of ExportProcessViewFormData)

		''' <summary>
		''' The result type is fixed by the generic argument of ViewFormLoad. The client form called
		''' here must be the one whose LoadData returns ExportProcessViewFormData.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ExportProcessViewFormData
			Return ExportProcessViewForm.LoadData(provider, recordId)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Export Process View Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "View the details of an export process."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Export Process"
			End Get
		End Property
	End Class

End Namespace
