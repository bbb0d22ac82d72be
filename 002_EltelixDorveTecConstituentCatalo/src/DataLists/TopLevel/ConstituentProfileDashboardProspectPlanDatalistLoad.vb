Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel


Namespace DataLists.TopLevel

	''' <summary>
	''' Loads prospect plan information for the dashboard from the filter it is given; rows come
	''' back exactly as the service returned them.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileDashboardProspectPlanDatalist (Load)"), _
	Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner))> _
	Public NotInheritable Class ConstituentProfileDashboardProspectPlanDatalistLoad
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of ConstituentProfileDashboardProspectPlanDatalistRow)
	
		''' <summary>
		''' Defines the filter conditions for the data list. 
		''' Normally, code should assign values to this property and not access it directly.
		''' </summary>
		Public Property FilterData As System.Activities.InArgument(Of ConstituentProfileDashboardProspectPlanDatalistFilterData)
			Get
				Return Me._FilterData
			End Get
			Set(value as System.Activities.InArgument(Of ConstituentProfileDashboardProspectPlanDatalistFilterData))
				Me._FilterData = value
			End Set
		End Property
		''' <summary>
		''' Holder for the argument only; callers go through the FilterData property.
		''' </summary>
		Private _FilterData As System.Activities.InArgument(Of ConstituentProfileDashboardProspectPlanDatalistFilterData)
	
		''' <summary>
		''' Loads the data list.
		''' </summary>
		''' <param name="provider">The web service provider used to load the data.</param>
		''' <returns>The rows contained in the data list.</returns>
		Protected Overrides Function GetDataListRows( _
				ByVal provider As DorveTecWebServiceProvider, _
				ByVal activityContext As System.Activities.CodeActivityContext) As ConstituentProfileDashboardProspectPlanDatalistRow()
	
			' FilterData has to be bound before the activity runs, since Get is called on it
			' without a check. Each execution reads its own filter value, so one activity can
			' serve different filters.
			Dim fd As ConstituentProfileDashboardProspectPlanDatalistFilterData = Me.FilterData.Get(activityContext)
			Dim rows As ConstituentProfileDashboardProspectPlanDatalistRow() = ConstituentProfileDashboardProspectPlanDatalist.GetRows(provider, fd)
			' Passed on without copying, sorting or filtering; an empty result stays empty.
			Return rows
		End Function
	
		''' <summary>
		''' The localized name of the catalog spec template.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituent Profile Dashboard Prospect Plan Datalist"
			End Get
		End Property
	
		''' <summary>
		''' The localized description of the catalog spec template.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This datalist returns prospect plan information that is used by the constituent profile dashboard."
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


End Namespace
