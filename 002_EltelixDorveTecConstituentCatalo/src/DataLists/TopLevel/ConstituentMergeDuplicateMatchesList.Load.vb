#Region "Usings"
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

#End Region

Namespace DataLists.TopLevel

	''' <summary>
	''' Loads pairs of constituents from the duplicate matches list. The pairs are narrowed by the
	''' FilterData argument.
	''' </summary>
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentMergeDuplicateMatchesList (Load)"), _
    System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class ConstituentMergeDuplicateMatchesListLoad
    Inherits DataListLoad(Of ConstituentMergeDuplicateMatchesListRow)

		''' <summary>
		''' Constituent Merge Duplicate Matches List This datalist returns pairs of constituents that will be merged by the constituent merge process
		''' </summary>
		Public Property FilterData As InArgument(Of ConstituentMergeDuplicateMatchesListFilterData)

		''' <summary>
		''' Get the data list rows
		''' </summary>
		''' <param name="provider">The provider that requested the data list rows.</param>
		''' <param name="activityContext">The activity contxt if any.</param>
		''' <returns>An array of ConstituentMergeDuplicateMatchesListRows</returns>
		Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As ConstituentMergeDuplicateMatchesListRow()
			' The filter object reaches GetRows as it was read from the context. Nothing here
			' checks whether TARGETID or SOURCEID was set.
			Dim filterValues = Me.FilterData.Get(activityContext)
			Dim returnValue = ConstituentMergeDuplicateMatchesList.GetRows(provider, filterValues)
			Return returnValue
		End Function

		''' <summary>
		''' Name for catalog
		''' </summary>
		''' <value>Constituent Merge Duplicate Matches List</value>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Merge Duplicate Matches List"
			End Get
		End Property

		''' <summary>
		''' Description for catalog
		''' </summary>
		''' <value>This datalist returns pairs of constituents that will be merged by the constituent merge process</value>
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This datalist returns pairs of constituents that will be merged by the constituent merge process"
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

	''' <summary>
	''' Fills ConstituentMergeDuplicateMatchesListFilterData from workflow arguments. TARGETID and
	''' SOURCEID are typed String, unlike the Guid IDs in the other lists. Their values are passed
	''' on as text and are not parsed or validated in this class.
	''' </summary>
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentMergeDuplicateMatchesList (Filter Assign Values)")> _
	Public NotInheritable Class ConstituentMergeDuplicateMatchesListFilterAssignValues
		Inherits DataListFilterAssignValues(Of ConstituentMergeDuplicateMatchesListFilterData)

		''' <remarks>Maps to TARGETID on the server.</remarks>
		Public Property TARGETID As InArgument(Of String)

		''' <remarks>Maps to SOURCEID on the server.</remarks>
		Public Property SOURCEID As InArgument(Of String)

		''' <summary>
		''' Assign values to the filter data
		''' </summary>
		''' <param name="fd">The filterdata to assign values to</param>
		Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As ConstituentMergeDuplicateMatchesListFilterData)

			' Each field is written only when its argument is bound. A bound expression that
			' yields Nothing writes Nothing, while an unbound argument leaves the existing value
			' alone.
			If TARGETID.Expression IsNot Nothing Then
				fd.TARGETID = TARGETID.Get(context)
			End If

			If SOURCEID.Expression IsNot Nothing Then
				fd.SOURCEID = SOURCEID.Get(context)
			End If

		End Sub

	End Class

End Namespace
