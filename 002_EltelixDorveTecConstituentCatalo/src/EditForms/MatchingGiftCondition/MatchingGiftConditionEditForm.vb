' Loads a matching gift condition record through the web API client and overlays values from bound
' workflow arguments onto it, all in one workflow activity. ExecuteDataFormLoad fetches the stored
' form data for a record id. AssignValuesToFormData writes each argument into a form-data object
' only when the argument has an expression, so an unbound field keeps whatever value that object
' already held. The three catalog properties return fixed text that labels the spec.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.MatchingGiftCondition
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities
Imports System.Activities.Validation
Imports System.ComponentModel

Namespace EditForms.MatchingGiftCondition

	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfoAttribute(
		GetType(ActivityToolboxInfoAttribute), 
		"Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png",
		"MatchingGiftConditionEditForm")>
	<Designer(GetType(EditFormDesigner))>
	Public NotInheritable Class MatchingGiftConditionEditForm
	    Inherits EditForm(Of MatchingGiftConditionEditFormData)

		''' <summary>
		''' MATCHINGFACTOR is a plain Decimal, so a bound expression always supplies a number;
		''' unlike the nullable limits below, it can't clear the field.
		''' </summary>
		Public Property MATCHINGFACTOR as InArgument(Of Decimal)

		''' <summary>
		''' The limits are nullable. If MINMATCHPERGIFT is bound to an expression that yields
		''' Nothing, the field is set to Nothing; if it is left unbound, the field is not touched.
		''' </summary>
		Public Property MINMATCHPERGIFT as InArgument(Of Nullable(Of Decimal))

		Public Property MAXMATCHPERGIFT as InArgument(Of Nullable(Of Decimal))

		Public Property MAXMATCHANNUAL as InArgument(Of Nullable(Of Decimal))

		Public Property MAXMATCHTOTAL as InArgument(Of Nullable(Of Decimal))

		Public Property NOTES as InArgument(Of String)

		Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As MatchingGiftConditionEditFormData)
			' The Expression check tells an unbound argument from a bound one. Get runs only for
			' bound arguments, so an empty argument never overwrites a field.
			If Me.MATCHINGFACTOR.Expression IsNot Nothing Then 
				fd.MATCHINGFACTOR = Me.MATCHINGFACTOR.Get(context)
			End If

			If Me.MINMATCHPERGIFT.Expression IsNot Nothing Then 
				fd.MINMATCHPERGIFT = Me.MINMATCHPERGIFT.Get(context)
			End If

			If Me.MAXMATCHPERGIFT.Expression IsNot Nothing Then 
				fd.MAXMATCHPERGIFT = Me.MAXMATCHPERGIFT.Get(context)
			End If

			If Me.MAXMATCHANNUAL.Expression IsNot Nothing Then 
				fd.MAXMATCHANNUAL = Me.MAXMATCHANNUAL.Get(context)
			End If

			If Me.MAXMATCHTOTAL.Expression IsNot Nothing Then 
				fd.MAXMATCHTOTAL = Me.MAXMATCHTOTAL.Get(context)
			End If

			If Me.NOTES.Expression IsNot Nothing Then 
				fd.NOTES = Me.NOTES.Get(context)
			End If
		End Sub

		Protected Overrides Function ExecuteDataFormLoad( context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String ) As MatchingGiftConditionEditFormData
			' Passes the provider and record id straight to LoadData in the web API client and
			' returns the result unchanged; any exception from that call passes through, since
			' nothing here catches it.
			Dim data As MatchingGiftConditionEditFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.MatchingGiftCondition.MatchingGiftConditionEditForm.LoadData( provider, recordId )
			Return data
		End Function

		''' <summary>
		''' This name, description and record type are the same as in
		''' MatchingGiftConditionEditFormLoad and MatchingGiftConditionEditFormSave, so all three
		''' identify one spec.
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
