' Loads data for the import process add form by asking the web API client for a fresh
' ImportProcessAddFormData and returning it to the AddFormLoad base class. Unlike the global
' change loaders, it passes only the provider, so the loaded data does not depend on any context
' record.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ImportProcess
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.ImportProcess
	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ImportProcessAddForm (Load)"), Designer(GetType(AddFormLoadDesigner))> _
	Public NotInheritable Class ImportProcessAddFormLoad
			Inherits AddFormLoad(Of ImportProcessAddFormData)
		''' <summary>
		''' Accepts contextRecordId to satisfy the override signature but does not forward it to
		''' LoadData.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As ImportProcessAddFormData
			Dim retVal As ImportProcessAddFormData = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ImportProcess.ImportProcessAddForm.LoadData(provider)
			Return retVal
		End Function
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Import Process Add Form"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Adds an import business process to the database."
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Import Process"
			End Get
		End Property
		''' <summary>
		''' Returns the same value as ImportProcessAddFormSave, whose form also loads without a
		''' context record.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return ""
			End Get
		End Property
		Public Sub New()
			MyBase.New()
		End Sub
	End Class
End Namespace
