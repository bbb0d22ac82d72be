Imports System.Activities

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.WebApi
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.TopLevel

	''' <summary>Represents a DataListLoad activity for loading rows from an AutoMatchCriteriaDataList.</summary>
	<System.ComponentModel.Designer(GetType(DataListLoadDesigner))>
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "AutoMatchCriteriaDataList (Load)")>
	Public NotInheritable Class AutoMatchCriteriaDataListLoad
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of AutoMatchCriteriaDataListRow)

		''' <summary>
		''' Filter values arrive as one object, such as one built by
		''' AutoMatchCriteriaDataListFilterAssignValues, and are read once per execution in
		''' GetDataListRows.
		''' </summary>
		Public Property FilterData As InArgument(Of AutoMatchCriteriaDataListFilterData)

		''' <summary>Makes a call to the web service to return rows</summary>
		''' <param name="provider">The SDK service provider used to access web services.  This parameter comes from the ExecuteActivity method.</param>
		''' <param name="activityContext">The activity's context, provides access to runtime information.  This parameter comes from the ExecuteActivity method.</param>
		''' <returns>The resulting data list rows</returns>
		''' <remarks>This method provides the default implementation for loading a data list.  The activity qualifies itself, obtains filter data from its in arguments (if applicable), and calls the static GetRows method on the TDataListType.</remarks>
		Protected Overrides Function GetDataListRows(ByVal provider As WebApi.DorveTecWebServiceProvider, ByVal activityContext As System.Activities.CodeActivityContext) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.AutoMatchCriteriaDataListRow()
			' Nothing is checked here. Whatever the argument yields, Nothing included, goes to
			' GetRows unchanged.
			Dim fd As AutoMatchCriteriaDataListFilterData = Me.FilterData.Get(activityContext)

			' Only the provider and the filter data are sent; no record id is passed.
			Dim rows As AutoMatchCriteriaDataListRow() = AutoMatchCriteriaDataList.GetRows(provider, fd)

			' Rows are returned as the server produced them, with no sorting or filtering on this
			' side. An empty result passes straight through.
			Return rows
		End Function

		''' <summary> This data list returns a list of criteria for constituent auto match.</summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Auto Match Criteria Data List"
			End Get
		End Property

		''' <summary> This data list returns a list of criteria for constituent auto match.</summary>
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This data list returns a list of criteria for constituent auto match."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return ""
			End Get
		End Property

	End Class

	''' <summary>Represents a DataListFilterAssignValues activity for creating filter data.</summary>
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "AutoMatchCriteriaDataList (Filter Assign Values)")>
	Public NotInheritable Class AutoMatchCriteriaDataListFilterAssignValues
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListFilterAssignValues(Of AutoMatchCriteriaDataListFilterData)

		Public Property TRANSACTIONTYPE As InArgument(Of String)

		''' <summary>
		''' These arguments use enums nested in the filter data class, so only those defined members
		''' can be assigned.
		''' </summary>
		Public Property LEFTPOSTCODECOUNT As InArgument(Of AutoMatchCriteriaDataListFilterData.LEFTPOSTCODECOUNTVALUES)

		Public Property OVERALLMATCHTHRESHOLD As InArgument(Of AutoMatchCriteriaDataListFilterData.OVERALLMATCHTHRESHOLDVALUES)

		''' <summary>Sets inline arguments onto the filter data object</summary>
		''' <param name="context">The activity's context, provides access to runtime information.</param>
		''' <param name="fd">The filter data object in which to set values.</param>
		''' <remarks>This method provides an opportunity for a derived activity to set inline arguments on the filter data object.  Derived activity classes may override the base implementation.</remarks>
		Protected Overrides Sub AssignValuesToFilterData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As AutoMatchCriteriaDataListFilterData)
			' A field is copied only when its argument is bound to an expression, so unbound
			' fields keep whatever fd already held. A bound expression that yields Nothing still
			' overwrites.
			If Me.TRANSACTIONTYPE.Expression IsNot Nothing Then fd.TRANSACTIONTYPE = Me.TRANSACTIONTYPE.Get(context)
			If Me.LEFTPOSTCODECOUNT.Expression IsNot Nothing Then fd.LEFTPOSTCODECOUNT = Me.LEFTPOSTCODECOUNT.Get(context)
			If Me.OVERALLMATCHTHRESHOLD.Expression IsNot Nothing Then fd.OVERALLMATCHTHRESHOLD = Me.OVERALLMATCHTHRESHOLD.Get(context)
		End Sub

	End Class

End Namespace
