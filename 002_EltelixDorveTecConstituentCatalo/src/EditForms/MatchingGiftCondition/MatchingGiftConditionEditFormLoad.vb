' Retrieves a matching gift condition record as MatchingGiftConditionEditFormData through the web
' API client and returns it to the caller. Apart from that load call, the class carries only
' catalog text and its toolbox and designer settings.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.MatchingGiftCondition
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities
Imports System.Activities.Validation
Imports System.ComponentModel

Namespace EditForms.MatchingGiftCondition

	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
	<ActivityToolboxInfoAttribute(
		GetType(ActivityToolboxInfoAttribute), 
		"Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png",
		"MatchingGiftConditionEditForm (Load)")>
	<Designer(GetType(EditFormLoadDesigner))>
	Public NotInheritable Class MatchingGiftConditionEditFormLoad
	    Inherits EditFormLoad(Of MatchingGiftConditionEditFormData)

		''' <summary>
		''' Makes the same call as ExecuteDataFormLoad in MatchingGiftConditionEditForm: the
		''' provider and record id go straight to LoadData, and its result is returned as is.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad( context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String ) As MatchingGiftConditionEditFormData
			Dim data As MatchingGiftConditionEditFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.MatchingGiftCondition.MatchingGiftConditionEditForm.LoadData( provider, recordId )
			Return data
		End Function

		''' <summary>
		''' The name, description and record type match MatchingGiftConditionEditFormSave and
		''' MatchingGiftConditionEditForm, so all three label the same spec.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Matching Gift Condition Edit Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription As System.String
			Get
				Return "This dataform template is used to edit matching gift conditions."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Matching Gift Condition"
			End Get
		End Property
	End Class
End Namespace
