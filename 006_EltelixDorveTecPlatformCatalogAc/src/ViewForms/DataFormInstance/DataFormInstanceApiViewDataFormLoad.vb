' Wraps the API view data form for a data form instance as a workflow activity that can be placed
' in a designer. When it runs, the ViewFormLoad base class calls ExecuteDataFormLoad with the
' activity context, a web service provider and a record id. The override passes the provider and
' id to the shared LoadData of the matching client form and returns its typed result. The three
' catalog properties only supply fixed descriptive text.
#Region " Imports "

Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.DataFormInstance
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

#End Region

Namespace ViewForms.DataFormInstance
	
	''' <summary>
	''' NotInheritable, so any change to how the data is loaded has to be made in this class's
	''' override, not in a subclass. The attributes choose the designer and the toolbox icon and
	''' label.
	''' </summary>
	<Designer(GetType(ViewFormLoadDesigner)), _
	GeneratedCode("BBMetalWeb", "2010.4.02.0"), _
	ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "DataFormInstanceApiViewDataForm (Load)")> _
	Public NotInheritable Class DataFormInstanceApiViewDataFormLoad 
		Inherits ViewFormLoad(Of DataFormInstanceApiViewDataFormData)
		
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As DataFormInstanceApiViewDataFormData
			Return DataFormInstanceApiViewDataForm.LoadData(provider, recordId)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Data Form Instance Api View Data Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Displays Api information about the given data form instance."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Data Form Instance"
			End Get
		End Property
	End Class

End Namespace
