' Exposes the first-gift datalist to workflows as a load activity and a filter-assign activity
' built around one filter type. The assign activity fills the filter fields from whichever
' workflow arguments are bound. The load activity reads the finished filter from its FilterData
' argument and forwards it, together with the provider, to the client class's GetRows, which
' produces the row array. Rows reflect the assigned values only if the workflow hands the filled
' filter object to the load activity after the assign step.
Imports System.Activities

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
	
	''' <summary>
	''' This datalist returns information about a constituent's first gift that is used by the constituent profile dashboard.
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileDashboardFirstGiftDatalist (Load)")> _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
	Public NotInheritable Class ConstituentProfileDashboardFirstGiftDatalistLoad
		Inherits DataListLoad(Of ConstituentProfileDashboardFirstGiftDatalistRow)
		
		''' <summary>
		''' Workflow input holding the filter; GetDataListRows evaluates it once against the current
		''' activity context.
		''' </summary>
		Public Property FilterData As InArgument(Of ConstituentProfileDashboardFirstGiftDatalistFilterData)
		
		''' <summary>
		''' Makes one call to the client's GetRows and returns its array directly. Whatever GetRows
		''' yields, including an empty or null array, is returned unchanged, because this method
		''' adds no checks of its own.
		''' </summary>
		Protected Overrides Function GetDataListRows( _
					ByVal provider As DorveTecWebServiceProvider, _
					ByVal activityContext As CodeActivityContext) As ConstituentProfileDashboardFirstGiftDatalistRow()
			Dim fd As ConstituentProfileDashboardFirstGiftDatalistFilterData = FilterData.Get(activityContext)
			Dim rows As ConstituentProfileDashboardFirstGiftDatalistRow() = ConstituentProfileDashboardFirstGiftDatalist.GetRows(provider, fd)
			Return rows
			
		End Function
		
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Profile Dashboard First Gift Datalist"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This datalist returns information about a constituent's first gift that is used by the constituent profile dashboard."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				' Returns an empty string rather than a record type name, as the other loads in
				' this folder do.
				Return ""
			End Get
		End Property
		
	End Class
	
	''' <summary>
	''' Assign values at run-time to datalist filter field values for the ConstituentProfileDashboardFirstGiftDatalist datalist
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileDashboardFirstGiftDatalist (Filter Assign Values)")> _
	Public NotInheritable Class ConstituentProfileDashboardFirstGiftDatalistFilterAssignValues
		Inherits DataListFilterAssignValues(Of ConstituentProfileDashboardFirstGiftDatalistFilterData)
		
		''' <summary>
		''' The three inputs mirror the three fields of the filter data class one to one, and each
		''' can be left unbound on its own.
		''' </summary>
		Public Property CONSTITUENTID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
		
		Public Property ISVISIBLE As InArgument(Of Global.System.Nullable(Of Boolean))
		
		Public Property SELECTEDCURRENCYID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
		
		''' <summary>
		''' Each line tests Expression before reading, so only bound arguments overwrite fd. A bound
		''' argument that evaluates to Nothing still overwrites its field with an empty nullable.
		''' Being unbound therefore differs from being bound to nothing: the first keeps the earlier
		''' value, and the second clears it.
		''' </summary>
		Protected Overrides Sub AssignValuesToFilterData( _
					ByVal context As CodeActivityContext, _
					ByVal fd As ConstituentProfileDashboardFirstGiftDatalistFilterData)
			If CONSTITUENTID.Expression IsNot Nothing Then fd.CONSTITUENTID = CONSTITUENTID.Get(context)
			If ISVISIBLE.Expression IsNot Nothing Then fd.ISVISIBLE = ISVISIBLE.Get(context)
			If SELECTEDCURRENCYID.Expression IsNot Nothing Then fd.SELECTEDCURRENCYID = SELECTEDCURRENCYID.Get(context)
			
		End Sub
		
	End Class
	
End Namespace
