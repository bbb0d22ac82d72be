' Workflow activity that writes date-range values from its two optional workflow arguments into a
' FundraiserConstituencyEditFormData instance that the inherited FormDataAssignValues logic hands
' to the override below.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.FundraiserDateRange

Namespace EditForms.FundraiserDateRange
    
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "FundraiserConstituencyEditForm (Assign Values)")>  _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class FundraiserConstituencyEditFormAssignValues
		Inherits FormDataAssignValues(Of FundraiserConstituencyEditFormData)
		
		Public Property DATEFROM() As InArgument(Of Date?)
		Public Property DATETO() As InArgument(Of Date?)
		
		Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As FundraiserConstituencyEditFormData)

			' An argument with no bound expression is skipped, so that date keeps its existing
			' value, while a bound expression that evaluates to Nothing clears the date.
			If DATEFROM.Expression IsNot Nothing Then
				fd.DATEFROM = DATEFROM.Get(context)
			End If

			If DATETO.Expression IsNot Nothing Then
				fd.DATETO = DATETO.Get(context)
			End If

		End Sub

	End Class
End Namespace
