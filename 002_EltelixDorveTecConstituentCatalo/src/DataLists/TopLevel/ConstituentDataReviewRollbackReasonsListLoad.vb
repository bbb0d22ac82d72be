Imports System.Activities

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.WebApi
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.TopLevel

	''' <summary>Represents a DataListLoad activity for loading rows from an ConstituentDataReviewRollbackReasonsList.</summary>
	<System.ComponentModel.Designer(GetType(DataListLoadDesigner))>
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentDataReviewRollbackReasonsList (Load)")>
	Public NotInheritable Class ConstituentDataReviewRollbackReasonsListLoad
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of ConstituentDataReviewRollbackReasonsListRow)

		''' <summary>
		''' The filter data holds the INCLUDEINACTIVE choice, usually set by
		''' ConstituentDataReviewRollbackReasonsListFilterAssignValues.
		''' </summary>
		Public Property FilterData As InArgument(Of ConstituentDataReviewRollbackReasonsListFilterData)

		''' <summary>Makes a call to the web service to return rows</summary>
		''' <param name="provider">The SDK service provider used to access web services.  This parameter comes from the ExecuteActivity method.</param>
		''' <param name="activityContext">The activity's context, provides access to runtime information.  This parameter comes from the ExecuteActivity method.</param>
		''' <returns>The resulting data list rows</returns>
		''' <remarks>This method provides the default implementation for loading a data list.  The activity qualifies itself, obtains filter data from its in arguments (if applicable), and calls the static GetRows method on the TDataListType.</remarks>
		Protected Overrides Function GetDataListRows(ByVal provider As WebApi.DorveTecWebServiceProvider, ByVal activityContext As System.Activities.CodeActivityContext) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentDataReviewRollbackReasonsListRow()
			' Nothing is validated here. Whatever the argument yields, Nothing included, is passed
			' on to GetRows.
			Dim fd As ConstituentDataReviewRollbackReasonsListFilterData = Me.FilterData.Get(activityContext)

			' Only the provider and the filter data reach the server, with no record id.
			Dim rows As ConstituentDataReviewRollbackReasonsListRow() = ConstituentDataReviewRollbackReasonsList.GetRows(provider, fd)

			' Reason rows come back exactly as returned, with no sorting or filtering here. An
			' empty array passes through.
			Return rows
		End Function

		''' <summary> Returns a list of reason codes.</summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				' These strings are fixed. Editing them changes only what these properties report.
				Return "Constituent Data Review Rollback Reasons List"
			End Get
		End Property

		''' <summary> Returns a list of reason codes.</summary>
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Returns a list of reason codes."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return ""
			End Get
		End Property

	End Class

End Namespace
