Imports System.Activities

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.WebApi
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.TopLevel

	''' <summary>Represents a DataListLoad activity for loading rows from an ConstituentAttributeList.</summary>
	<System.ComponentModel.Designer(GetType(DataListLoadDesigner))>
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentAttributeList (Load)")>
	Public NotInheritable Class ConstituentAttributeListLoad
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of ConstituentAttributeListRow)


		''' <summary>Makes a call to the web service to return rows</summary>
		''' <param name="provider">The SDK service provider used to access web services.  This parameter comes from the ExecuteActivity method.</param>
		''' <param name="activityContext">The activity's context, provides access to runtime information.  This parameter comes from the ExecuteActivity method.</param>
		''' <returns>The resulting data list rows</returns>
		''' <remarks>This method provides the default implementation for loading a data list.  The activity qualifies itself, obtains filter data from its in arguments (if applicable), and calls the static GetRows method on the TDataListType.</remarks>
		Protected Overrides Function GetDataListRows(ByVal provider As WebApi.DorveTecWebServiceProvider, ByVal activityContext As System.Activities.CodeActivityContext) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentAttributeListRow()

			' There is no FilterData argument, so only the provider is passed and no workflow
			' value narrows which attribute rows come back.
			Dim rows As ConstituentAttributeListRow() = ConstituentAttributeList.GetRows(provider)

			' Rows are handed back untouched, and an empty array passes through the same way as a
			' full one.
			Return rows
		End Function

		''' <summary> Returns a list for all attribute values for a constituent.</summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				' These strings are constants. Changing them alters what the properties report but
				' not which rows GetDataListRows fetches.
				Return "Constituent Attribute List"
			End Get
		End Property

		''' <summary> Returns a list for all attribute values for a constituent.</summary>
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Returns a list for all attribute values for a constituent."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return ""
			End Get
		End Property

	End Class

End Namespace
