Imports System.Activities

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.WebApi
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.TopLevel

	''' <summary>Represents a DataListLoad activity for loading rows from an ConstituentDuplicateSearchProcessStatusList.</summary>
	<System.ComponentModel.Designer(GetType(DataListLoadDesigner))>
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentDuplicateSearchProcessStatusList (Load)")>
	Public NotInheritable Class ConstituentDuplicateSearchProcessStatusListLoad
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of ConstituentDuplicateSearchProcessStatusListRow)

		''' <summary>
		''' This takes the filter data object as a whole, typically one built by
		''' ConstituentDuplicateSearchProcessStatusListFilterAssignValues.
		''' </summary>
		Public Property FilterData As InArgument(Of ConstituentDuplicateSearchProcessStatusListFilterData)

		''' <summary>Makes a call to the web service to return rows</summary>
		''' <param name="provider">The SDK service provider used to access web services.  This parameter comes from the ExecuteActivity method.</param>
		''' <param name="activityContext">The activity's context, provides access to runtime information.  This parameter comes from the ExecuteActivity method.</param>
		''' <returns>The resulting data list rows</returns>
		''' <remarks>This method provides the default implementation for loading a data list.  The activity qualifies itself, obtains filter data from its in arguments (if applicable), and calls the static GetRows method on the TDataListType.</remarks>
		Protected Overrides Function GetDataListRows(ByVal provider As WebApi.DorveTecWebServiceProvider, ByVal activityContext As System.Activities.CodeActivityContext) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentDuplicateSearchProcessStatusListRow()
			' The value is read once with no check, so if it is Nothing, Nothing is what GetRows
			' receives.
			Dim fd As ConstituentDuplicateSearchProcessStatusListFilterData = Me.FilterData.Get(activityContext)

			' The call sends only the provider and filter data, so the status filter is the only
			' workflow input that can shape the result.
			Dim rows As ConstituentDuplicateSearchProcessStatusListRow() = ConstituentDuplicateSearchProcessStatusList.GetRows(provider, fd)

			' Status rows are returned exactly as the server gave them, and an empty array passes
			' through unchanged.
			Return rows
		End Function

		''' <summary> Returns a status list for the constituent recognition business process.</summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				' These strings are fixed. Changing them affects only what these properties
				' report, not the rows fetched.
				Return "Constituent Duplicate Search Process Status List"
			End Get
		End Property

		''' <summary> Returns a status list for the constituent recognition business process.</summary>
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Returns a status list for the constituent recognition business process."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return ""
			End Get
		End Property

	End Class

End Namespace
