Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel


Namespace DataLists.TopLevel

	''' <summary>
	''' Loads the notes list for the filter it is given. The filter is passed through untouched and
	''' the rows come back as the service returned them.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileDashboardNotesDatalist (Load)"), _
	Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner))> _
	Public NotInheritable Class ConstituentProfileDashboardNotesDatalistLoad
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of ConstituentProfileDashboardNotesDatalistRow)
	
		''' <summary>
		''' Defines the filter conditions for the data list. 
		''' Normally, code should assign values to this property and not access it directly.
		''' </summary>
		Public Property FilterData As System.Activities.InArgument(Of ConstituentProfileDashboardNotesDatalistFilterData)
			Get
				Return Me._FilterData
			End Get
			Set(value as System.Activities.InArgument(Of ConstituentProfileDashboardNotesDatalistFilterData))
				Me._FilterData = value
			End Set
		End Property
		Private _FilterData As System.Activities.InArgument(Of ConstituentProfileDashboardNotesDatalistFilterData)
	
		''' <summary>
		''' Loads the data list.
		''' </summary>
		''' <param name="provider">The web service provider used to load the data.</param>
		''' <returns>The rows contained in the data list.</returns>
		Protected Overrides Function GetDataListRows( _
				ByVal provider As DorveTecWebServiceProvider, _
				ByVal activityContext As System.Activities.CodeActivityContext) As ConstituentProfileDashboardNotesDatalistRow()
	
			' FilterData is assumed to be bound; Get is called on it without a check. Each
			' execution reads its own value.
			Dim fd As ConstituentProfileDashboardNotesDatalistFilterData = Me.FilterData.Get(activityContext)
			Dim rows As ConstituentProfileDashboardNotesDatalistRow() = ConstituentProfileDashboardNotesDatalist.GetRows(provider, fd)
			' No copy, sort or filtering is applied to the rows here.
			Return rows
		End Function
	
		''' <summary>
		''' The localized name of the catalog spec template.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituent Profile Dashboard Notes Datalist"
			End Get
		End Property
	
		''' <summary>
		''' The localized description of the catalog spec template.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Returns notes for the constituent profile."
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
	''' Fills the notes filter from workflow arguments. Run it ahead of the load so the load sees
	''' the assigned values.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileDashboardNotesDatalist (Filter Assign Values)")> _
	Public NotInheritable Class ConstituentProfileDashboardNotesDatalistFilterAssignValues
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListFilterAssignValues(Of ConstituentProfileDashboardNotesDatalistFilterData)

		''' <summary>
		''' Nullable, so a bound expression can deliberately pass Nothing; that differs from leaving
		''' the argument unbound.
		''' </summary>
		Public Property CONSTITUENTID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		Public Property ISVISIBLE As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		''' <summary>
		''' Assign values to the filter data object.
		''' </summary>
		Protected Overrides Sub AssignValuesToFilterData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentProfileDashboardNotesDatalistFilterData)
			' The Expression check keeps unbound arguments from clearing fields set earlier; only
			' bound ones overwrite. The InArgument object must be present for the check to run.
			If Not Me.CONSTITUENTID.Expression Is Nothing Then fd.CONSTITUENTID = Me.CONSTITUENTID.Get(context) ' Do not use System.Activities.ActivityContext here
			If Not Me.ISVISIBLE.Expression Is Nothing Then fd.ISVISIBLE = Me.ISVISIBLE.Get(context) ' Do not use System.Activities.ActivityContext here
		End Sub

	End Class


End Namespace
