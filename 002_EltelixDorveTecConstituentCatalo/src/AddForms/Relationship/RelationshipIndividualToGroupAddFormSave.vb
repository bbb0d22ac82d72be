' Save-step activity for the individual-to-group relationship add form. It overrides only the four
' constant Catalog properties, so all saving behaviour comes from the AddFormSave base class. Its
' metadata strings match the load activity's.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship

Namespace AddForms.Relationship
<Designer(GetType(AddFormSaveDesigner))> _
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipIndividualToGroupAddForm (Save)")> _
Public NotInheritable Class RelationshipIndividualToGroupAddFormSave
	Inherits AddFormSave(Of RelationshipIndividualToGroupAddFormData)
	
	
	#Region "Methods"
	
	Public Overrides ReadOnly Property CatalogSpecName As String
		Get
			Return "Relationship Individual to Group Add Form"
		End Get
	End Property
	
	Public Overrides ReadOnly Property CatalogSpecDescription As String
		Get
			Return "This form is used to add an individual to constituent group relationship record."
		End Get
	End Property
	
	''' <summary>
	''' Relationship is the record type created, while the context type below is the record the form
	''' starts from.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecRecordType As String
		Get
			Return "Relationship"
		End Get
	End Property
	
	Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
		Get
			Return "Constituent"
		End Get
	End Property
	#End Region
End Class
End Namespace
