' Workflow activity that loads the details of an import selection process. Its override of
' ExecuteDataFormLoad delegates to the client form's shared LoadData with the provider and record
' id that ViewFormLoad supplies. The catalog properties give fixed descriptive text.
#Region " Imports "

Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.ImportSelectionProcess
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

#End Region

Namespace ViewForms.ImportSelectionProcess

	<Designer(GetType(ViewFormLoadDesigner)), _
	GeneratedCode("BBMetalWeb", "2010.4.02.0"), _
	ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "ImportSelectionProcessViewForm (Load)")> _
	Public NotInheritable Class ImportSelectionProcessViewFormLoad
		Inherits ViewFormLoad(Of ImportSelectionProcessViewFormData)

		''' <summary>
		''' The context argument is part of the base signature. Only the provider and the record id
		''' are passed on to LoadData.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ImportSelectionProcessViewFormData
			Return ImportSelectionProcessViewForm.LoadData(provider, recordId)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Import Selection Process View Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "View the details of an import selection process."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Import Selection Process"
			End Get
		End Property
	End Class

End Namespace
