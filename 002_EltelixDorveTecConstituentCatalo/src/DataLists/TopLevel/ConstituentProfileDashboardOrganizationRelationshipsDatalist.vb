Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel


Namespace DataLists.TopLevel

	''' <summary>
	''' Loads the constituent's organization relationships for the dashboard. Filtering happens only
	''' through the filter object handed to the service; nothing is trimmed or reordered here.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileDashboardOrganizationRelationshipsDatalist (Load)"), _
	Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner))> _
	Public NotInheritable Class ConstituentProfileDashboardOrganizationRelationshipsDatalistLoad
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of ConstituentProfileDashboardOrganizationRelationshipsDatalistRow)
	
		''' <summary>
		''' Defines the filter conditions for the data list. 
		''' Normally, code should assign values to this property and not access it directly.
		''' </summary>
		Public Property FilterData As System.Activities.InArgument(Of ConstituentProfileDashboardOrganizationRelationshipsDatalistFilterData)
			Get
				Return Me._FilterData
			End Get
			Set(value as System.Activities.InArgument(Of ConstituentProfileDashboardOrganizationRelationshipsDatalistFilterData))
				Me._FilterData = value
			End Set
		End Property
		Private _FilterData As System.Activities.InArgument(Of ConstituentProfileDashboardOrganizationRelationshipsDatalistFilterData)
	
		''' <summary>
		''' Loads the data list.
		''' </summary>
		''' <param name="provider">The web service provider used to load the data.</param>
		''' <returns>The rows contained in the data list.</returns>
		Protected Overrides Function GetDataListRows( _
				ByVal provider As DorveTecWebServiceProvider, _
				ByVal activityContext As System.Activities.CodeActivityContext) As ConstituentProfileDashboardOrganizationRelationshipsDatalistRow()
	
			' The filter argument must be bound before execution, because Get is called on it
			' directly. Its value belongs to this execution only.
			Dim fd As ConstituentProfileDashboardOrganizationRelationshipsDatalistFilterData = Me.FilterData.Get(activityContext)
			' Fields the companion assignment left untouched travel to the service at whatever
			' values they already held.
			Dim rows As ConstituentProfileDashboardOrganizationRelationshipsDatalistRow() = ConstituentProfileDashboardOrganizationRelationshipsDatalist.GetRows(provider, fd)
			' The array goes back as received, so an empty result stays empty.
			Return rows
		End Function
	
		''' <summary>
		''' The localized name of the catalog spec template.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituent Profile Dashboard Organization Relationships Datalist"
			End Get
		End Property
	
		''' <summary>
		''' The localized description of the catalog spec template.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This datalist returns a constituent's organization relationships that are used by the constituent profile dashboard."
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
	''' Copies bound arguments onto the organization relationships filter. The load reads the same
	''' object, so this step comes first.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileDashboardOrganizationRelationshipsDatalist (Filter Assign Values)")> _
	Public NotInheritable Class ConstituentProfileDashboardOrganizationRelationshipsDatalistFilterAssignValues
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListFilterAssignValues(Of ConstituentProfileDashboardOrganizationRelationshipsDatalistFilterData)

		''' <summary>
		''' Left unbound, this does not touch the filter; bound to an expression yielding Nothing,
		''' it clears the constituent field.
		''' </summary>
		Public Property CONSTITUENTID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		Public Property ISVISIBLE As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		''' <summary>
		''' Assign values to the filter data object.
		''' </summary>
		Protected Overrides Sub AssignValuesToFilterData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentProfileDashboardOrganizationRelationshipsDatalistFilterData)
			' Writes happen only for bound arguments, so unbound ones keep earlier values in the
			' filter. The argument object must exist for Expression to be read.
			If Not Me.CONSTITUENTID.Expression Is Nothing Then fd.CONSTITUENTID = Me.CONSTITUENTID.Get(context) ' Do not use System.Activities.ActivityContext here
			If Not Me.ISVISIBLE.Expression Is Nothing Then fd.ISVISIBLE = Me.ISVISIBLE.Get(context) ' Do not use System.Activities.ActivityContext here
		End Sub

	End Class


End Namespace
