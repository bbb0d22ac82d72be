Option Strict On
Option Explicit On

Imports System
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Windows.Forms

Imports System.Activities
Imports System.Activities.Presentation.Metadata
Imports System.Activities.Statements
Imports System.Activities.Validation

Imports Eltelix.DorveTec.Workflow.CatalogActivities

Imports Bb = Eltelix.DorveTec.Constituent.Catalog.WebApiClient

Namespace AddForms.Constituent
	
	<Designer(GetType(AddFormSaveDesigner))> _
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "IndividualSpouseBusinessAddForm (Save)")> _
	<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class IndividualSpouseBusinessAddFormSave
		Inherits AddFormSave(Of Bb.AddForms.Constituent.IndividualSpouseBusinessAddFormData)
		
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Individual, Spouse, Business Add Form"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This dataform template is used to add an individual constituent, spouse(optional), and business(optional)."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Constituent"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property
	End Class
	
	<Designer(GetType(AddFormLoadDesigner))> _
	<GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "IndividualSpouseBusinessAddForm (Load)")> _
	Public NotInheritable Class IndividualSpouseBusinessAddFormLoad
		Inherits AddFormLoad(Of Bb.AddForms.Constituent.IndividualSpouseBusinessAddFormData)
		
		Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As Bb.AddForms.Constituent.IndividualSpouseBusinessAddFormData
			Return  Bb.AddForms.Constituent.IndividualSpouseBusinessAddForm.LoadData(provider)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Individual, Spouse, Business Add Form"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This dataform template is used to add an individual constituent, spouse(optional), and business(optional)."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Constituent"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property
	End Class
End Namespace
