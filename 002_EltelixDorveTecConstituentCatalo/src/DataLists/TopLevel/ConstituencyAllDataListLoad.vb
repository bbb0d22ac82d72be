Imports System.Activities

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.WebApi
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.TopLevel

	''' <summary>Represents a DataListLoad activity for loading rows from an ConstituencyAllDataList.</summary>
	<System.ComponentModel.Designer(GetType(DataListLoadDesigner))>
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituencyAllDataList (Load)")>
	Public NotInheritable Class ConstituencyAllDataListLoad
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of ConstituencyAllDataListRow)


		''' <summary>Makes a call to the web service to return rows</summary>
		''' <param name="provider">The SDK service provider used to access web services.  This parameter comes from the ExecuteActivity method.</param>
		''' <param name="activityContext">The activity's context, provides access to runtime information.  This parameter comes from the ExecuteActivity method.</param>
		''' <returns>The resulting data list rows</returns>
		''' <remarks>This method provides the default implementation for loading a data list.  The activity qualifies itself, obtains filter data from its in arguments (if applicable), and calls the static GetRows method on the TDataListType.</remarks>
		Protected Overrides Function GetDataListRows(ByVal provider As WebApi.DorveTecWebServiceProvider, ByVal activityContext As System.Activities.CodeActivityContext) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituencyAllDataListRow()

			' This list has no filter data and no FilterData argument, so GetRows receives only
			' the provider. No workflow input shapes the request.
			Dim rows As ConstituencyAllDataListRow() = ConstituencyAllDataList.GetRows(provider)

			' The array comes back exactly as the server returned it, including when it is empty,
			' with no sorting or trimming here.
			Return rows
		End Function

		''' <summary> This datalist returns all the system and user-defined constituencies.</summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				' The name and description are fixed strings. Editing them changes only what these
				' properties report, not the request made in GetDataListRows.
				Return "Constituency All Data List"
			End Get
		End Property

		''' <summary> This datalist returns all the system and user-defined constituencies.</summary>
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This datalist returns all the system and user-defined constituencies."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return ""
			End Get
		End Property

	End Class

End Namespace
