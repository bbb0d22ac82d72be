Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel


Namespace DataLists.TopLevel

	''' <summary>
	''' Loads the group or household primary contact information for the dashboard. Nothing here
	''' changes the filter or the returned rows.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileDashboardPrimaryContactDatalist (Load)"), _
	Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner))> _
	Public NotInheritable Class ConstituentProfileDashboardPrimaryContactDatalistLoad
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of ConstituentProfileDashboardPrimaryContactDatalistRow)
	
		''' <summary>
		''' Defines the filter conditions for the data list. 
		''' Normally, code should assign values to this property and not access it directly.
		''' </summary>
		Public Property FilterData As System.Activities.InArgument(Of ConstituentProfileDashboardPrimaryContactDatalistFilterData)
			Get
				Return Me._FilterData
			End Get
			Set(value as System.Activities.InArgument(Of ConstituentProfileDashboardPrimaryContactDatalistFilterData))
				Me._FilterData = value
			End Set
		End Property
		Private _FilterData As System.Activities.InArgument(Of ConstituentProfileDashboardPrimaryContactDatalistFilterData)
	
		''' <summary>
		''' Loads the data list.
		''' </summary>
		''' <param name="provider">The web service provider used to load the data.</param>
		''' <returns>The rows contained in the data list.</returns>
		Protected Overrides Function GetDataListRows( _
				ByVal provider As DorveTecWebServiceProvider, _
				ByVal activityContext As System.Activities.CodeActivityContext) As ConstituentProfileDashboardPrimaryContactDatalistRow()
	
			' FilterData must be bound before the activity runs; Get is called on it directly.
			' Each execution gets its own value, so one definition can serve different filters.
			Dim fd As ConstituentProfileDashboardPrimaryContactDatalistFilterData = Me.FilterData.Get(activityContext)
			Dim rows As ConstituentProfileDashboardPrimaryContactDatalistRow() = ConstituentProfileDashboardPrimaryContactDatalist.GetRows(provider, fd)
			' Handed back exactly as received, so an empty result stays empty.
			Return rows
		End Function
	
		''' <summary>
		''' The localized name of the catalog spec template.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituent Profile Dashboard Primary Contact Datalist"
			End Get
		End Property
	
		''' <summary>
		''' The localized description of the catalog spec template.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This datalist returns the group/household's priamry contact info that is used by the constituent profile dashboard."
			End Get
		End Property
	
		''' <summary>
		''' The record type(s) this datalist is valid for.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return ""
			End Get
		End Property


	End Class

	''' <summary>
	''' Writes bound workflow arguments into the primary contact filter. The load reads the same
	''' object, so this must run first.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileDashboardPrimaryContactDatalist (Filter Assign Values)")> _
	Public NotInheritable Class ConstituentProfileDashboardPrimaryContactDatalistFilterAssignValues
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListFilterAssignValues(Of ConstituentProfileDashboardPrimaryContactDatalistFilterData)

		''' <summary>
		''' Nullable so a bound expression can supply no constituent, which is distinct from the
		''' argument being unbound.
		''' </summary>
		Public Property CONSTITUENTID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		Public Property ISVISIBLE As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		''' <summary>
		''' Assign values to the filter data object.
		''' </summary>
		Protected Overrides Sub AssignValuesToFilterData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentProfileDashboardPrimaryContactDatalistFilterData)
			' Bound arguments overwrite the filter field, including with Nothing; unbound ones
			' leave whatever was there before. The InArgument object itself must be set, since
			' Expression is read from it.
			If Not Me.CONSTITUENTID.Expression Is Nothing Then fd.CONSTITUENTID = Me.CONSTITUENTID.Get(context) ' Do not use System.Activities.ActivityContext here
			If Not Me.ISVISIBLE.Expression Is Nothing Then fd.ISVISIBLE = Me.ISVISIBLE.Get(context) ' Do not use System.Activities.ActivityContext here
		End Sub

	End Class


End Namespace
