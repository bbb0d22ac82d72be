Imports System.Activities

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.TopLevel

	''' <summary>Represents a DataListFilterAssignValues activity for creating filter data.</summary>
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentDataReviewList (Filter Assign Values)")>
	Public NotInheritable Class ConstituentDataReviewListFilterAssignValues
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListFilterAssignValues(Of ConstituentDataReviewListFilterData)

		''' <summary>
		''' TYPECODEID and DATERANGE take enums nested in the filter data class, so only their
		''' defined members can be assigned.
		''' </summary>
		Public Property TYPECODEID As InArgument(Of ConstituentDataReviewListFilterData.TYPECODEIDVALUES)

		Public Property CHANGEAGENT As InArgument(Of String)

		Public Property DATERANGE As InArgument(Of ConstituentDataReviewListFilterData.DATERANGEVALUES)

		''' <summary>
		''' Nullable types let a bound expression yield Nothing, and that Nothing then replaces any
		''' value already on fd.
		''' </summary>
		Public Property INCLUDEUNASSIGNED As InArgument(Of System.Nullable(Of Boolean))

		Public Property STARTDATE As InArgument(Of System.Nullable(Of Date))

		Public Property ENDDATE As InArgument(Of System.Nullable(Of Date))

		Public Property RECORDID As InArgument(Of System.Nullable(Of System.Guid))

		''' <summary>Sets inline arguments onto the filter data object</summary>
		''' <param name="context">The activity's context, provides access to runtime information.</param>
		''' <param name="fd">The filter data object in which to set values.</param>
		''' <remarks>This method provides an opportunity for a derived activity to set inline arguments on the filter data object.  Derived activity classes may override the base implementation.</remarks>
		Protected Overrides Sub AssignValuesToFilterData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentDataReviewListFilterData)
			' Each field is written only when its argument has an expression bound. Unbound
			' arguments leave fd as it was.
			If Me.TYPECODEID.Expression IsNot Nothing Then fd.TYPECODEID = Me.TYPECODEID.Get(context)
			If Me.CHANGEAGENT.Expression IsNot Nothing Then fd.CHANGEAGENT = Me.CHANGEAGENT.Get(context)
			If Me.DATERANGE.Expression IsNot Nothing Then fd.DATERANGE = Me.DATERANGE.Get(context)
			If Me.INCLUDEUNASSIGNED.Expression IsNot Nothing Then fd.INCLUDEUNASSIGNED = Me.INCLUDEUNASSIGNED.Get(context)
			' STARTDATE and ENDDATE are set independently of each other and of DATERANGE. This
			' step does no cross-field checks.
			If Me.STARTDATE.Expression IsNot Nothing Then fd.STARTDATE = Me.STARTDATE.Get(context)
			If Me.ENDDATE.Expression IsNot Nothing Then fd.ENDDATE = Me.ENDDATE.Get(context)
			If Me.RECORDID.Expression IsNot Nothing Then fd.RECORDID = Me.RECORDID.Get(context)
		End Sub

	End Class

End Namespace
