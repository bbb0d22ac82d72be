' Workflow activity that fetches the API view data form for a data list through the shared
' LoadData of the client form, using the provider and record id that ViewFormLoad passes to
' ExecuteDataFormLoad. The catalog properties describe the form with constant strings.
#Region " Imports "

Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.DataList
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

#End Region

Namespace ViewForms.DataList

	<Designer(GetType(ViewFormLoadDesigner)), _
	GeneratedCode("BBMetalWeb", "2010.4.02.0"), _
	ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "DataListApiViewDataForm (Load)")> _
	Public NotInheritable Class DataListApiViewDataFormLoad
		Inherits ViewFormLoad(Of DataListApiViewDataFormData)

		''' <summary>
		''' The record id is handed on without any check here. A null or empty id reaches LoadData
		''' unchanged, and because nothing is caught, any exception LoadData raises leaves the
		''' activity.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As DataListApiViewDataFormData
			Return DataListApiViewDataForm.LoadData(provider, recordId)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Data List Api View Data Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Displays Api information about the given data list."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Data List"
			End Get
		End Property
	End Class

End Namespace
