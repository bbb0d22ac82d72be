' Turns the first-recognition datalist into a pair of workflow activities. The filter-assign
' activity writes bound argument values into a filter data object. The load activity evaluates its
' FilterData argument, passes the result and the supplied provider to the web API client's
' GetRows, and returns those rows. The filter object is the only state the two share, and the load
' activity does not alter it. The assign activity must therefore run earlier in the workflow on
' the same object for its values to take effect.
Imports System.Activities

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.TopLevel
	
	''' <summary>
	''' This datalist returns information about a constituent's first recognition that is used by the constituent profile dashboard.
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileDashboardFirstRecognitionDatalist (Load)")> _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
	Public NotInheritable Class ConstituentProfileDashboardFirstRecognitionDatalistLoad
		Inherits DataListLoad(Of ConstituentProfileDashboardFirstRecognitionDatalistRow)
		
		''' <summary>
		''' Supplies the filter at run time; it is typically bound to the object the assign activity
		''' below fills in.
		''' </summary>
		Public Property FilterData As InArgument(Of ConstituentProfileDashboardFirstRecognitionDatalistFilterData)
		
		''' <summary>
		''' Thin bridge from workflow to web API. The filter is read from activityContext, not from
		''' a field, so each execution uses the value bound for that run. The row array from GetRows
		''' is returned without copying or changes.
		''' </summary>
		Protected Overrides Function GetDataListRows( _
					ByVal provider As DorveTecWebServiceProvider, _
					ByVal activityContext As CodeActivityContext) As ConstituentProfileDashboardFirstRecognitionDatalistRow()
			Dim fd As ConstituentProfileDashboardFirstRecognitionDatalistFilterData = FilterData.Get(activityContext)
			Dim rows As ConstituentProfileDashboardFirstRecognitionDatalistRow() = ConstituentProfileDashboardFirstRecognitionDatalist.GetRows(provider, fd)
			Return rows
			
		End Function
		
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				' Name text reported for this activity; the description below uses its own
				' separate text.
				Return "Constituent Profile Dashboard First Recognition Datalist"
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "This datalist returns information about a constituent's first recognition that is used by the constituent profile dashboard."
			End Get
		End Property
		
		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				' An empty string is returned here instead of a record type name.
				Return ""
			End Get
		End Property
		
	End Class
	
	''' <summary>
	''' Assign values at run-time to datalist filter field values for the ConstituentProfileDashboardFirstRecognitionDatalist datalist
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileDashboardFirstRecognitionDatalist (Filter Assign Values)")> _
	Public NotInheritable Class ConstituentProfileDashboardFirstRecognitionDatalistFilterAssignValues
		Inherits DataListFilterAssignValues(Of ConstituentProfileDashboardFirstRecognitionDatalistFilterData)
		
		''' <summary>
		''' Nullable GUID input for the constituent filter field; a bound expression may yield no
		''' value.
		''' </summary>
		Public Property CONSTITUENTID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
		
		Public Property ISVISIBLE As InArgument(Of Global.System.Nullable(Of Boolean))
		
		Public Property SELECTEDCURRENCYID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
		
		''' <summary>
		''' Bound inputs overwrite fd, while unbound ones are skipped, so earlier field values
		''' survive. For example, when only ISVISIBLE is bound and evaluates to True, fd.ISVISIBLE
		''' becomes True, and CONSTITUENTID and SELECTEDCURRENCYID keep whatever they held before.
		''' </summary>
		Protected Overrides Sub AssignValuesToFilterData( _
					ByVal context As CodeActivityContext, _
					ByVal fd As ConstituentProfileDashboardFirstRecognitionDatalistFilterData)
			If CONSTITUENTID.Expression IsNot Nothing Then fd.CONSTITUENTID = CONSTITUENTID.Get(context)
			If ISVISIBLE.Expression IsNot Nothing Then fd.ISVISIBLE = ISVISIBLE.Get(context)
			If SELECTEDCURRENCYID.Expression IsNot Nothing Then fd.SELECTEDCURRENCYID = SELECTEDCURRENCYID.Get(context)
			
		End Sub
		
	End Class
	
End Namespace
