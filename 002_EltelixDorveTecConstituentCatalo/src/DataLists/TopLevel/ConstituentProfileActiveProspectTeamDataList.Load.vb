#Region "Usings"
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

#End Region

Namespace DataLists.TopLevel

	''' <summary>
	''' Loads prospect manager and prospect team assignments for one constituent. The constituent is
	''' chosen through FilterData.
	''' </summary>
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileActiveProspectTeamDataList (Load)"), _
    System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class ConstituentProfileActiveProspectTeamDataListLoad
    Inherits DataListLoad(Of ConstituentProfileActiveProspectTeamDataListRow)

		''' <summary>
		''' ConstituentProfile ActiveProspectTeam Data List Displays prospect manager and prospect team assignments for a prospect/constituent
		''' </summary>
		Public Property FilterData As InArgument(Of ConstituentProfileActiveProspectTeamDataListFilterData)

		''' <summary>
		''' Get the data list rows
		''' </summary>
		''' <param name="provider">The provider that requested the data list rows.</param>
		''' <param name="activityContext">The activity contxt if any.</param>
		''' <returns>An array of ConstituentProfileActiveProspectTeamDataListRows</returns>
		Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As ConstituentProfileActiveProspectTeamDataListRow()
			' The filter data goes to GetRows exactly as it was read. Nothing here checks
			' CONSTITUENTID or ISVISIBLE.
			Dim filterValues = Me.FilterData.Get(activityContext)
			Dim returnValue = ConstituentProfileActiveProspectTeamDataList.GetRows(provider, filterValues)
			Return returnValue
		End Function

		''' <summary>
		''' Name for catalog
		''' </summary>
		''' <value>ConstituentProfile ActiveProspectTeam Data List</value>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				' The catalog shows this name as written, and the summary comment repeats it.
				' Change both together.
				Return "ConstituentProfile ActiveProspectTeam Data List"
			End Get
		End Property

		''' <summary>
		''' Description for catalog
		''' </summary>
		''' <value>Displays prospect manager and prospect team assignments for a prospect/constituent</value>
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Displays prospect manager and prospect team assignments for a prospect/constituent"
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
	''' Fills CONSTITUENTID and ISVISIBLE on the filter data. Each is written only when its own
	''' argument is bound, independently of the other.
	''' </summary>
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileActiveProspectTeamDataList (Filter Assign Values)")> _
	Public NotInheritable Class ConstituentProfileActiveProspectTeamDataListFilterAssignValues
		Inherits DataListFilterAssignValues(Of ConstituentProfileActiveProspectTeamDataListFilterData)

		''' <summary>
		''' Constituent Id
		''' </summary>
		''' <remarks>The constituent ID of the constituent to retrieve information for.
		''' Maps to CONSTITUENTID on the server.</remarks>
		Public Property CONSTITUENTID As InArgument(Of Global.System.Nullable(Of Guid))

		''' <remarks>Maps to ISVISIBLE on the server.</remarks>
		Public Property ISVISIBLE As InArgument(Of Global.System.Nullable(Of Boolean))

		''' <summary>
		''' Assign values to the filter data
		''' </summary>
		''' <param name="fd">The filterdata to assign values to</param>
		Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As ConstituentProfileActiveProspectTeamDataListFilterData)

			If CONSTITUENTID.Expression IsNot Nothing Then
				fd.CONSTITUENTID = CONSTITUENTID.Get(context)
			End If

			' ISVISIBLE is a nullable Boolean. A bound expression can set True, False or Nothing,
			' while an unbound argument leaves the field as it was.
			If ISVISIBLE.Expression IsNot Nothing Then
				fd.ISVISIBLE = ISVISIBLE.Get(context)
			End If

		End Sub

	End Class

End Namespace
