#Region "Usings"
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

#End Region

Namespace DataLists.TopLevel

	''' <summary>
	''' Loads the merge configuration list. This list has no FilterData argument and no
	''' filter-assign activity, so every run sends the same request with nothing but the provider.
	''' </summary>
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentMergeConfigurationList (Load)"), _
    System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class ConstituentMergeConfigurationListLoad
    Inherits DataListLoad(Of ConstituentMergeConfigurationListRow)

		''' <summary>
		''' Get the data list rows
		''' </summary>
		''' <param name="provider">The provider that requested the data list rows.</param>
		''' <param name="activityContext">The activity contxt if any.</param>
		''' <returns>An array of ConstituentMergeConfigurationListRows</returns>
		Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As ConstituentMergeConfigurationListRow()
			' GetRows takes only the provider, so activityContext is never read here.
			Dim returnValue = ConstituentMergeConfigurationList.GetRows(provider)
			Return returnValue
		End Function

		''' <summary>
		''' Name for catalog
		''' </summary>
		''' <value>Constituent Merge Configuration List</value>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				' This name and the description below are what the catalog shows. Keep them
				' matching the summary comments above them.
				Return "Constituent Merge Configuration List"
			End Get
		End Property

		''' <summary>
		''' Description for catalog
		''' </summary>
		''' <value>List of available merge configurations that can be used with the constituent merge process</value>
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "List of available merge configurations that can be used with the constituent merge process"
			End Get
		End Property

        ''' <summary>
        ''' Record Type for catalog
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
	End Class

End Namespace
