Imports System.Activities

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.TopLevel

	''' <summary>Represents a DataListFilterAssignValues activity for creating filter data.</summary>
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentDuplicateSearchProcessStatusList (Filter Assign Values)")>
	Public NotInheritable Class ConstituentDuplicateSearchProcessStatusListFilterAssignValues
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListFilterAssignValues(Of ConstituentDuplicateSearchProcessStatusListFilterData)

		''' <summary>
		''' The only accepted values are the members of the StatusCodeVALUES enum nested in the
		''' filter data class.
		''' </summary>
		Public Property StatusCode As InArgument(Of ConstituentDuplicateSearchProcessStatusListFilterData.StatusCodeVALUES)

		''' <summary>Sets inline arguments onto the filter data object</summary>
		''' <param name="context">The activity's context, provides access to runtime information.</param>
		''' <param name="fd">The filter data object in which to set values.</param>
		''' <remarks>This method provides an opportunity for a derived activity to set inline arguments on the filter data object.  Derived activity classes may override the base implementation.</remarks>
		Protected Overrides Sub AssignValuesToFilterData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentDuplicateSearchProcessStatusListFilterData)
			' StatusCode is copied only when an expression is bound to it. Otherwise fd keeps its
			' existing StatusCode.
			If Me.StatusCode.Expression IsNot Nothing Then fd.StatusCode = Me.StatusCode.Get(context)
		End Sub

	End Class

End Namespace
