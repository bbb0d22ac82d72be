#Region "Usings"
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

#End Region

Namespace DataLists.TopLevel

	''' <summary>
	''' Looks up a constituent's name. The constituent is chosen through FilterData, which
	''' ConstituentNameListFilterAssignValues can fill.
	''' </summary>
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentNameList (Load)"), _
    System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class ConstituentNameListLoad
    Inherits DataListLoad(Of ConstituentNameListRow)

		''' <summary>
		''' Constituent Name List Returns a constituent's name given a constituent ID.
		''' </summary>
		Public Property FilterData As InArgument(Of ConstituentNameListFilterData)

		''' <summary>
		''' Get the data list rows
		''' </summary>
		''' <param name="provider">The provider that requested the data list rows.</param>
		''' <param name="activityContext">The activity contxt if any.</param>
		''' <returns>An array of ConstituentNameListRows</returns>
		Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As ConstituentNameListRow()
			' Passed to GetRows as it was read. Nothing here checks that CONSTITUENTID was set
			' before the call.
			Dim filterValues = Me.FilterData.Get(activityContext)
			Dim returnValue = ConstituentNameList.GetRows(provider, filterValues)
			Return returnValue
		End Function

		''' <summary>
		''' Name for catalog
		''' </summary>
		''' <value>Constituent Name List</value>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Name List"
			End Get
		End Property

		''' <summary>
		''' Description for catalog
		''' </summary>
		''' <value>Returns a constituent's name given a constituent ID.</value>
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Returns a constituent's name given a constituent ID."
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
	''' Sets the single CONSTITUENTID field on ConstituentNameListFilterData.
	''' </summary>
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentNameList (Filter Assign Values)")> _
	Public NotInheritable Class ConstituentNameListFilterAssignValues
		Inherits DataListFilterAssignValues(Of ConstituentNameListFilterData)

		''' <summary>
		''' Constituent Id
		''' </summary>
		''' <remarks>The constituent ID of the constituent to retrieve information for.
		''' Maps to CONSTITUENTID on the server.</remarks>
		Public Property CONSTITUENTID As InArgument(Of Global.System.Nullable(Of Guid))

		''' <summary>
		''' Assign values to the filter data
		''' </summary>
		''' <param name="fd">The filterdata to assign values to</param>
		Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As ConstituentNameListFilterData)

			' Only a bound argument writes the field. A bound expression that yields Nothing
			' clears the ID instead of keeping an earlier value.
			If CONSTITUENTID.Expression IsNot Nothing Then
				fd.CONSTITUENTID = CONSTITUENTID.Get(context)
			End If

		End Sub

	End Class

End Namespace
