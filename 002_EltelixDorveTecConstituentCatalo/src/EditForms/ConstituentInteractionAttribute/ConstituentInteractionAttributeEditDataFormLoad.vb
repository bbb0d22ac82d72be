' Workflow activity that loads the edit form data for one constituent interaction attribute, given
' a record ID, through the web API client. Its only logic is the load call. The remaining members
' are fixed catalog strings, which the Save activity for the same form repeats.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInteractionAttribute

Namespace EditForms.ConstituentInteractionAttribute
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
	<Designer(GetType(EditFormLoadDesigner))> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentInteractionAttributeEditDataForm (Load)")> _
	Public NotInheritable Class ConstituentInteractionAttributeEditDataFormLoad
		Inherits EditFormLoad(Of ConstituentInteractionAttributeEditDataFormData)
		
		''' <summary>
		''' Passes the provider and record ID straight to the client's shared LoadData for the
		''' attribute edit form and returns whatever it produces.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ConstituentInteractionAttributeEditDataFormData
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInteractionAttribute.ConstituentInteractionAttributeEditDataForm.LoadData(provider, recordId)
		End Function
		
		''' <summary>
		''' Matches the Save activity's name, description and record type strings.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituent Interaction Attribute Edit Data Form"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Data form for editing a constituent interaction attribute."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Constituent Interaction Attribute"
			End Get
		End Property
	End Class
End Namespace
