Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel


Namespace DataLists.TopLevel

	''' <summary>
	''' Workflow activity that loads the name formats list for one filter. It adds nothing to the
	''' service call: the filter goes out as given and the rows come back unchanged.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileDashboardNameFormatsDatalist (Load)"), _
	Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner))> _
	Public NotInheritable Class ConstituentProfileDashboardNameFormatsDatalistLoad
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of ConstituentProfileDashboardNameFormatsDatalistRow)
	
		''' <summary>
		''' Defines the filter conditions for the data list. 
		''' Normally, code should assign values to this property and not access it directly.
		''' </summary>
		Public Property FilterData As System.Activities.InArgument(Of ConstituentProfileDashboardNameFormatsDatalistFilterData)
			Get
				Return Me._FilterData
			End Get
			Set(value as System.Activities.InArgument(Of ConstituentProfileDashboardNameFormatsDatalistFilterData))
				Me._FilterData = value
			End Set
		End Property
		Private _FilterData As System.Activities.InArgument(Of ConstituentProfileDashboardNameFormatsDatalistFilterData)
	
		''' <summary>
		''' Loads the data list.
		''' </summary>
		''' <param name="provider">The web service provider used to load the data.</param>
		''' <returns>The rows contained in the data list.</returns>
		Protected Overrides Function GetDataListRows( _
				ByVal provider As DorveTecWebServiceProvider, _
				ByVal activityContext As System.Activities.CodeActivityContext) As ConstituentProfileDashboardNameFormatsDatalistRow()
	
			' FilterData must be bound before this runs, because Get is called on it with no
			' check. The value is read per execution, so one activity definition can run with
			' different filters.
			Dim fd As ConstituentProfileDashboardNameFormatsDatalistFilterData = Me.FilterData.Get(activityContext)
			Dim rows As ConstituentProfileDashboardNameFormatsDatalistRow() = ConstituentProfileDashboardNameFormatsDatalist.GetRows(provider, fd)
			' Returned as received, with no copy or filtering; an empty list stays empty.
			Return rows
		End Function
	
		''' <summary>
		''' The localized name of the catalog spec template.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituent Profile Dashboard Name Formats Datalist"
			End Get
		End Property
	
		''' <summary>
		''' The localized description of the catalog spec template.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Returns formats for names and addresses to use with salutations."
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
	''' Companion activity that writes bound workflow values into an existing filter object. It has
	''' to run before the load that reads that object.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileDashboardNameFormatsDatalist (Filter Assign Values)")> _
	Public NotInheritable Class ConstituentProfileDashboardNameFormatsDatalistFilterAssignValues
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListFilterAssignValues(Of ConstituentProfileDashboardNameFormatsDatalistFilterData)

		''' <summary>
		''' Nullable, so a bound expression can pass no constituent on purpose, which is not the
		''' same as leaving the argument unbound.
		''' </summary>
		Public Property CONSTITUENTID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
		Public Property ISVISIBLE As System.Activities.InArgument(Of System.Nullable(Of Boolean))

		''' <summary>
		''' Assign values to the filter data object.
		''' </summary>
		Protected Overrides Sub AssignValuesToFilterData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentProfileDashboardNameFormatsDatalistFilterData)
			' Only bound arguments are written. An unbound one leaves the field as it was, while a
			' bound expression yielding Nothing overwrites it with Nothing. The argument object
			' itself must exist, since Expression is read from it.
			If Not Me.CONSTITUENTID.Expression Is Nothing Then fd.CONSTITUENTID = Me.CONSTITUENTID.Get(context) ' Do not use System.Activities.ActivityContext here
			If Not Me.ISVISIBLE.Expression Is Nothing Then fd.ISVISIBLE = Me.ISVISIBLE.Get(context) ' Do not use System.Activities.ActivityContext here
		End Sub

	End Class


End Namespace
