#Region "Usings"
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

#End Region

Namespace DataLists.TopLevel

	''' <summary>
	''' Loads all saved merge process parameter sets. With no FilterData argument, the request
	''' carries nothing but the provider, so the result is never narrowed here.
	''' </summary>
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentMergeProcessList (Load)"), _
    System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class ConstituentMergeProcessListLoad
    Inherits DataListLoad(Of ConstituentMergeProcessListRow)

		''' <summary>
		''' Get the data list rows
		''' </summary>
		''' <param name="provider">The provider that requested the data list rows.</param>
		''' <param name="activityContext">The activity contxt if any.</param>
		''' <returns>An array of ConstituentMergeProcessListRows</returns>
		Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As ConstituentMergeProcessListRow()
			' activityContext is unused because this activity has no workflow arguments to read.
			Dim returnValue = ConstituentMergeProcessList.GetRows(provider)
			Return returnValue
		End Function

		''' <summary>
		''' Name for catalog
		''' </summary>
		''' <value>Constituent Merge Process List</value>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				' Shown in the catalog together with the description below. Keep both matching the
				' summary comments.
				Return "Constituent Merge Process List"
			End Get
		End Property

		''' <summary>
		''' Description for catalog
		''' </summary>
		''' <value>This datalist displays all the saved constituent merge process parameter sets.</value>
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This datalist displays all the saved constituent merge process parameter sets."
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
