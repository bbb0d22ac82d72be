' Loads data for the second global change add form without assigning any workflow arguments. It
' fetches GlobalChangeAddForm2Data through the web API client for the context record and hands it
' back to the AddFormLoad base class. Its catalog strings match those of GlobalChangeAddForm2 and
' GlobalChangeAddForm2Save for the same form.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.GlobalChangeInstance
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.GlobalChangeInstance
	<Designer(GetType(AddFormLoadDesigner)), CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "GlobalChangeAddForm2 (Load)")> _
	Public NotInheritable Class GlobalChangeAddForm2Load
			Inherits AddFormLoad(Of GlobalChangeAddForm2Data)
		''' <summary>
		''' Forwards contextRecordId unchanged to LoadData. The context record type reported below
		''' for this form is Global Change, and nothing here converts or checks the id.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As GlobalChangeAddForm2Data
			Dim retVal As GlobalChangeAddForm2Data = Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.GlobalChangeInstance.GlobalChangeAddForm2.LoadData(provider, contextRecordId)
			Return retVal
		End Function
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Global Change Add Form 2"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Data form for adding a new global change instance."
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Global Change Instance"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return "Global Change"
			End Get
		End Property
		Public Sub New()
			MyBase.New()
		End Sub
	End Class
End Namespace
