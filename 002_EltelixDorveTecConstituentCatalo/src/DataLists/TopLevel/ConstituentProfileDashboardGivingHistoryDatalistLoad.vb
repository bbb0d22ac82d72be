' Exposes the giving-history datalist as a workflow load activity. At run time it evaluates its
' FilterData argument, passes that filter and the provider to the web API client's GetRows, and
' returns the resulting rows unchanged.
Imports System.Activities

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
	
	''' <summary>
	''' This datalist returns giving history information that is used by the constituent profile dashboard.
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileDashboardGivingHistoryDatalist (Load)")> _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
	Public NotInheritable Class ConstituentProfileDashboardGivingHistoryDatalistLoad
		Inherits DataListLoad(Of ConstituentProfileDashboardGivingHistoryDatalistRow)
		
		''' <summary>
		''' The filter comes only through this argument; this class sets none of its fields.
		''' </summary>
		Public Property FilterData As InArgument(Of ConstituentProfileDashboardGivingHistoryDatalistFilterData)
		
		''' <summary>
		''' One pass-through call: the filter from activityContext and the provider go to GetRows,
		''' and its array is returned as is, empty or not.
		''' </summary>
		Protected Overrides Function GetDataListRows( _
					ByVal provider As DorveTecWebServiceProvider, _
					ByVal activityContext As CodeActivityContext) As ConstituentProfileDashboardGivingHistoryDatalistRow()
			Dim fd As ConstituentProfileDashboardGivingHistoryDatalistFilterData = FilterData.Get(activityContext)
			Dim rows As ConstituentProfileDashboardGivingHistoryDatalistRow() = ConstituentProfileDashboardGivingHistoryDatalist.GetRows(provider, fd)
			Return rows
			
		End Function
		
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Profile Dashboard Giving History Datalist"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This datalist returns giving history information that is used by the constituent profile dashboard."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				' This property returns an empty string, not a record type name.
				Return ""
			End Get
		End Property
		
	End Class
	
End Namespace
