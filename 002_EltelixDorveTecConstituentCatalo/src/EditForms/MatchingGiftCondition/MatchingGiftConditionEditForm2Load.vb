' Fetches the current data of one matching gift condition record for the second edit form and
' returns it as MatchingGiftConditionEditForm2Data. It only reads. Changing values and saving are
' done by the separate assign-values and save activities for the same form data type.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.MatchingGiftCondition
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities
Imports System.Activities.Validation
Imports System.ComponentModel

Namespace EditForms.MatchingGiftCondition

	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
	<Designer(GetType(EditFormLoadDesigner))> _
	<ActivityToolboxInfoAttribute(
		GetType(ActivityToolboxInfoAttribute), 
		"Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png",
		"MatchingGiftConditionEditForm2 (Load)")>
	Public NotInheritable Class MatchingGiftConditionEditForm2Load
	    Inherits EditFormLoad(Of MatchingGiftConditionEditForm2Data)

		''' <summary>
		''' Hands the provider and record id straight to MatchingGiftConditionEditForm2.LoadData in
		''' the web API client. It returns the result unchanged and does no checks of its own on
		''' recordId.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad( context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String ) As MatchingGiftConditionEditForm2Data
			Dim data As MatchingGiftConditionEditForm2Data = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.MatchingGiftCondition.MatchingGiftConditionEditForm2.LoadData( provider, recordId )
			Return data
		End Function

		''' <summary>
		''' This catalog text matches MatchingGiftConditionEditForm2Save, so both activities name
		''' the same spec. The description sentence is the same one used by the first edit form's
		''' activities.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Matching Gift Condition Edit Form 2"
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
