Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel


Namespace DataLists.TopLevel

	''' <summary>
	''' Loads phone number information for the dashboard. The filter is sent as given and the rows
	''' are returned without change.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileDashboardPhoneDatalist (Load)"), _
	Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner))> _
	Public NotInheritable Class ConstituentProfileDashboardPhoneDatalistLoad
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of ConstituentProfileDashboardPhoneDatalistRow)
	
		''' <summary>
		''' Defines the filter conditions for the data list. 
		''' Normally, code should assign values to this property and not access it directly.
		''' </summary>
		Public Property FilterData As System.Activities.InArgument(Of ConstituentProfileDashboardPhoneDatalistFilterData)
			Get
				Return Me._FilterData
			End Get
			Set(value as System.Activities.InArgument(Of ConstituentProfileDashboardPhoneDatalistFilterData))
				Me._FilterData = value
			End Set
		End Property
		Private _FilterData As System.Activities.InArgument(Of ConstituentProfileDashboardPhoneDatalistFilterData)
	
		''' <summary>
		''' Loads the data list.
		''' </summary>
		''' <param name="provider">The web service provider used to load the data.</param>
		''' <returns>The rows contained in the data list.</returns>
		Protected Overrides Function GetDataListRows( _
				ByVal provider As DorveTecWebServiceProvider, _
				ByVal activityContext As System.Activities.CodeActivityContext) As ConstituentProfileDashboardPhoneDatalistRow()
	
			' Requires FilterData to be bound beforehand, since Get is called on it without a
			' check; the value read is specific to this execution.
			Dim fd As ConstituentProfileDashboardPhoneDatalistFilterData = Me.FilterData.Get(activityContext)
			Dim rows As ConstituentProfileDashboardPhoneDatalistRow() = ConstituentProfileDashboardPhoneDatalist.GetRows(provider, fd)
			' Rows pass straight through with no copy or filtering; an empty list is returned as
			' an empty list.
			Return rows
		End Function
	
		''' <summary>
		''' The localized name of the catalog spec template.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituent Profile Dashboard Phone Datalist"
			End Get
		End Property
	
		''' <summary>
		''' The localized description of the catalog spec template.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This datalist returns phone number information that is used by the constituent profile dashboard."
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
	''' Assigns bound workflow values onto the phone list filter. It must run before the load that
	''' reads that filter.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileDashboardPhoneDatalist (Filter Assign Values)")> _
	Public NotInheritable Class ConstituentProfileDashboardPhoneDatalistFilterAssignValues
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListFilterAssignValues(Of ConstituentProfileDashboardPhoneDatalistFilterData)

		Public Property CONSTITUENTID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		''' <summary>
		''' A nullable flag: when bound, True, False or Nothing is each written as is.
		''' </summary>
		Public Property ISVISIBLE As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		''' <summary>
		''' Assign values to the filter data object.
		''' </summary>
		Protected Overrides Sub AssignValuesToFilterData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentProfileDashboardPhoneDatalistFilterData)
			' An unbound argument is skipped and leaves the existing field value; a bound one
			' always overwrites, even with Nothing. The argument object has to exist, as its
			' Expression is read.
			If Not Me.CONSTITUENTID.Expression Is Nothing Then fd.CONSTITUENTID = Me.CONSTITUENTID.Get(context) ' Do not use System.Activities.ActivityContext here
			If Not Me.ISVISIBLE.Expression Is Nothing Then fd.ISVISIBLE = Me.ISVISIBLE.Get(context) ' Do not use System.Activities.ActivityContext here
		End Sub

	End Class


End Namespace
