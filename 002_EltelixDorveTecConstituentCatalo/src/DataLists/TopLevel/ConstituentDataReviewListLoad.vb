Imports System.Activities

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.WebApi
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.TopLevel

	''' <summary>Represents a DataListLoad activity for loading rows from an ConstituentDataReviewList.</summary>
	<System.ComponentModel.Designer(GetType(DataListLoadDesigner))>
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentDataReviewList (Load)")>
	Public NotInheritable Class ConstituentDataReviewListLoad
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of ConstituentDataReviewListRow)

		''' <summary>
		''' The filter values come in as a whole object, typically built by
		''' ConstituentDataReviewListFilterAssignValues.
		''' </summary>
		Public Property FilterData As InArgument(Of ConstituentDataReviewListFilterData)

		''' <summary>Makes a call to the web service to return rows</summary>
		''' <param name="provider">The SDK service provider used to access web services.  This parameter comes from the ExecuteActivity method.</param>
		''' <param name="activityContext">The activity's context, provides access to runtime information.  This parameter comes from the ExecuteActivity method.</param>
		''' <returns>The resulting data list rows</returns>
		''' <remarks>This method provides the default implementation for loading a data list.  The activity qualifies itself, obtains filter data from its in arguments (if applicable), and calls the static GetRows method on the TDataListType.</remarks>
		Protected Overrides Function GetDataListRows(ByVal provider As WebApi.DorveTecWebServiceProvider, ByVal activityContext As System.Activities.CodeActivityContext) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentDataReviewListRow()
			' The value is read once per execution with no check, so Nothing goes to GetRows as
			' is.
			Dim fd As ConstituentDataReviewListFilterData = Me.FilterData.Get(activityContext)

			' The request carries only the provider and the filter data, not any record id.
			Dim rows As ConstituentDataReviewListRow() = ConstituentDataReviewList.GetRows(provider, fd)

			' Rows pass through unchanged, and an empty result reaches the caller as an empty
			' array.
			Return rows
		End Function

		''' <summary> This datalist returns changes to email and addresses.</summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				' These constant strings affect only what these properties report, not the call in
				' GetDataListRows.
				Return "Constituent Data Review List"
			End Get
		End Property

		''' <summary> This datalist returns changes to email and addresses.</summary>
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This datalist returns changes to email and addresses."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return ""
			End Get
		End Property

	End Class

End Namespace
