' Workflow activity that only loads the individual-to-group relationship add form's data. It sets
' no field values and saves nothing. ExecuteDataFormLoad passes the provider and context record ID
' to the same-named web API client class's LoadData. The AddFormLoad base class uses the returned
' data object. The Catalog properties repeat the strings of the matching save activity.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship

Namespace AddForms.Relationship
<Designer(GetType(AddFormLoadDesigner))> _
<GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "RelationshipIndividualToGroupAddForm (Load)")> _
Public NotInheritable Class RelationshipIndividualToGroupAddFormLoad
	Inherits AddFormLoad(Of RelationshipIndividualToGroupAddFormData)
	
	
	#Region "Methods"
	
	''' <summary>
	''' Global qualification is required because the web API client class shares this form's name
	''' within the imported namespace.
	''' </summary>
	Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As RelationshipIndividualToGroupAddFormData
		
		Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipIndividualToGroupAddForm.LoadData(provider, contextRecordId)
	End Function
	
	''' <summary>
	''' Same name and description strings as RelationshipIndividualToGroupAddFormSave; edit both
	''' together so the load and save activities stay paired.
	''' </summary>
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
