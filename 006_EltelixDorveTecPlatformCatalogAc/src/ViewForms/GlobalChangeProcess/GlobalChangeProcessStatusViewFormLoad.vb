' Workflow activity that loads status data for a global change process. When ViewFormLoad runs it,
' ExecuteDataFormLoad passes the provider and record id to the client form's LoadData and returns
' the typed data. The catalog properties are fixed strings.
#Region " Imports "

Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.GlobalChangeProcess
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

#End Region

Namespace ViewForms.GlobalChangeProcess
	
	''' <summary>
	''' These are the same three attributes the other load activities carry, written as separate
	''' blocks. Their order and layout have no effect on the class.
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "GlobalChangeProcessStatusViewForm (Load)")> _
	<Designer(GetType(ViewFormLoadDesigner))> _
	<GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
	Public NotInheritable Class GlobalChangeProcessStatusViewFormLoad 
		Inherits ViewFormLoad(Of GlobalChangeProcessStatusViewFormData)
		
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As GlobalChangeProcessStatusViewFormData
			Return GlobalChangeProcessStatusViewForm.LoadData(provider, recordId)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Global Change Process Status View Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Provides data for use on the global change process status page."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Global Change Process"
			End Get
		End Property
	End Class

End Namespace
