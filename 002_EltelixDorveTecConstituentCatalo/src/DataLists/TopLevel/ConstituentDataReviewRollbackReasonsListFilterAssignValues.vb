Imports System.Activities

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.TopLevel

	''' <summary>Represents a DataListFilterAssignValues activity for creating filter data.</summary>
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentDataReviewRollbackReasonsList (Filter Assign Values)")>
	Public NotInheritable Class ConstituentDataReviewRollbackReasonsListFilterAssignValues
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListFilterAssignValues(Of ConstituentDataReviewRollbackReasonsListFilterData)

		''' <summary>
		''' Nullable, so a bound expression can yield Nothing and clear INCLUDEINACTIVE on fd.
		''' </summary>
		Public Property INCLUDEINACTIVE As InArgument(Of System.Nullable(Of Boolean))

		''' <summary>Sets inline arguments onto the filter data object</summary>
		''' <param name="context">The activity's context, provides access to runtime information.</param>
		''' <param name="fd">The filter data object in which to set values.</param>
		''' <remarks>This method provides an opportunity for a derived activity to set inline arguments on the filter data object.  Derived activity classes may override the base implementation.</remarks>
		Protected Overrides Sub AssignValuesToFilterData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentDataReviewRollbackReasonsListFilterData)
			' The value is copied only when bound. If left unbound, fd keeps whatever
			' INCLUDEINACTIVE value it already had.
			If Me.INCLUDEINACTIVE.Expression IsNot Nothing Then fd.INCLUDEINACTIVE = Me.INCLUDEINACTIVE.Get(context)
		End Sub

	End Class

End Namespace
