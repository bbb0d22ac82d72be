' Wraps the giving-by-designation datalist in workflow activities. The filter-assign activity sets
' fields on a filter data object from bound arguments. The load activity pulls that object from
' its FilterData argument and asks the client class's GetRows for the rows, using the provider it
' receives. Control runs from filter assignment through the FilterData binding into GetRows, and
' the rows come straight back. The workflow decides the order, and assigned values only matter if
' they are made before the load runs.
Imports System.Activities

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
	
	''' <summary>
	''' Returns a constituent's giving by designation.
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileDashboardGivingByDesignationDatalist (Load)")> _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
	Public NotInheritable Class ConstituentProfileDashboardGivingByDesignationDatalistLoad
		Inherits DataListLoad(Of ConstituentProfileDashboardGivingByDesignationDatalistRow)
		
		''' <summary>
		''' The filter object read in GetDataListRows; it is never modified by this class.
		''' </summary>
		Public Property FilterData As InArgument(Of ConstituentProfileDashboardGivingByDesignationDatalistFilterData)
		
		''' <summary>
		''' Reads the filter, calls GetRows once, and returns that exact array. No paging, sorting
		''' or null handling happens here, so any change to the result has to be made in GetRows or
		''' by the caller.
		''' </summary>
		Protected Overrides Function GetDataListRows( _
					ByVal provider As DorveTecWebServiceProvider, _
					ByVal activityContext As CodeActivityContext) As ConstituentProfileDashboardGivingByDesignationDatalistRow()
			Dim fd As ConstituentProfileDashboardGivingByDesignationDatalistFilterData = FilterData.Get(activityContext)
			Dim rows As ConstituentProfileDashboardGivingByDesignationDatalistRow() = ConstituentProfileDashboardGivingByDesignationDatalist.GetRows(provider, fd)
			Return rows
			
		End Function
		
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Profile Dashboard Giving By Designation Datalist"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Returns a constituent's giving by designation."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				' This property returns an empty string, in the same form as the sibling loads.
				Return ""
			End Get
		End Property
		
	End Class
	
	''' <summary>
	''' Assign values at run-time to datalist filter field values for the ConstituentProfileDashboardGivingByDesignationDatalist datalist
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileDashboardGivingByDesignationDatalist (Filter Assign Values)")> _
	Public NotInheritable Class ConstituentProfileDashboardGivingByDesignationDatalistFilterAssignValues
		Inherits DataListFilterAssignValues(Of ConstituentProfileDashboardGivingByDesignationDatalistFilterData)
		
		Public Property CONSTITUENTID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
		
		Public Property ISVISIBLE As InArgument(Of Global.System.Nullable(Of Boolean))
		
		''' <summary>
		''' Nullable GUID input; it reaches fd only when an expression is bound.
		''' </summary>
		Public Property SELECTEDCURRENCYID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
		
		''' <summary>
		''' Checking Expression before each Get keeps unbound inputs from overwriting fd, so
		''' defaults or earlier assignments survive. A bound input that evaluates to Nothing still
		''' replaces its field with an empty nullable. The three checks are independent, so any mix
		''' of bound inputs works.
		''' </summary>
		Protected Overrides Sub AssignValuesToFilterData( _
					ByVal context As CodeActivityContext, _
					ByVal fd As ConstituentProfileDashboardGivingByDesignationDatalistFilterData)
			If CONSTITUENTID.Expression IsNot Nothing Then fd.CONSTITUENTID = CONSTITUENTID.Get(context)
			If ISVISIBLE.Expression IsNot Nothing Then fd.ISVISIBLE = ISVISIBLE.Get(context)
			If SELECTEDCURRENCYID.Expression IsNot Nothing Then fd.SELECTEDCURRENCYID = SELECTEDCURRENCYID.Get(context)
			
		End Sub
		
	End Class
	
End Namespace
