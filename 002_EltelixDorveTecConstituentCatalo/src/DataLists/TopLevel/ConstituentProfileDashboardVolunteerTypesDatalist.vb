Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel


Namespace DataLists.TopLevel
''' <summary>
''' Load activity for ConstituentProfileDashboardVolunteerTypesDatalist
''' </summary>

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
 System.ComponentModel.Designer(GetType(DataListLoadDesigner)),  _
 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileDashboardVolunteerTypesDatalist (Load)")>  _
Public NotInheritable Class ConstituentProfileDashboardVolunteerTypesDatalistLoad
	Inherits DataListLoad(Of ConstituentProfileDashboardVolunteerTypesDatalistRow)
	
	''' <summary>
	''' Input filter data
	''' </summary>

	Public Property FilterData As InArgument(Of ConstituentProfileDashboardVolunteerTypesDatalistFilterData)

	
	''' <summary>
	''' Retrieve the rows from the datalist
	''' </summary>
	''' <param name="provider">The web service provider</param>
	''' <param name="activityContext">The current activity context</param>
	''' <returns>datalist rows</returns>
	
	Protected Overrides Function GetDataListRows(provider As  DorveTecWebServiceProvider , activityContext As  CodeActivityContext ) As ConstituentProfileDashboardVolunteerTypesDatalistRow()
		' Argument values are held per run in the activity context, not on the activity object, so
		' the filter is read again on each execution.
		Dim fd As ConstituentProfileDashboardVolunteerTypesDatalistFilterData = Me.FilterData.Get(activityContext)
		' Whatever GetRows returns is passed back unchanged; this activity adds no filtering,
		' sorting or copying of rows.
		Dim rows As ConstituentProfileDashboardVolunteerTypesDatalistRow() = ConstituentProfileDashboardVolunteerTypesDatalist.GetRows(provider, fd)
		Return rows
	
	End Function
	
	''' <summary>
	''' Gets the name that is defined on the datalist spec
	''' </summary>

	Public Overrides ReadOnly Property CatalogSpecName As  String 
		Get
			' Must match the name on the datalist spec exactly, including the spaces between words
			' and the lowercase "list" in "Datalist".
			Return "Constituent Profile Dashboard Volunteer Types Datalist"
		End Get
	End Property
	
	''' <summary>
	''' Gets the description that is defined on the datalist spec
	''' </summary>

	Public Overrides ReadOnly Property CatalogSpecDescription As  String 
		Get
			' Mirrors the description on the spec, so change both together.
			Return "Returns volunteer types for the constituent profile."
		End Get
	End Property
	
	''' <summary>
	''' Gets the context record type that is defined on the datalist spec
	''' </summary>

	Public Overrides ReadOnly Property CatalogSpecContextRecordType As  String 
		Get
			Return ""
		End Get
	End Property
	
End Class

''' <summary>
''' Assign values activity for ConstituentProfileDashboardVolunteerTypesDatalist filter
''' </summary>

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileDashboardVolunteerTypesDatalist (Filter Assign Values)")>  _
Public NotInheritable Class ConstituentProfileDashboardVolunteerTypesDatalistFilterAssignValues
	Inherits DataListFilterAssignValues(Of ConstituentProfileDashboardVolunteerTypesDatalistFilterData)
	
	''' <summary>
	''' Gets or sets the input argument for the filter field: CONSTITUENTID
	''' </summary>

	Public Property CONSTITUENTID() As InArgument(Of Global.System.Nullable(Of  Guid ))
	
	''' <summary>
	''' Gets or sets the input argument for the filter field: ISVISIBLE
	''' </summary>

	Public Property ISVISIBLE() As InArgument(Of Global.System.Nullable(Of  Boolean ))
	
	''' <summary>
	''' Assign values activity for ConstituentProfileDashboardVolunteerTypesDatalist filter
	''' </summary>
	
	Protected Overrides Sub AssignValuesToFilterData( context As  CodeActivityContext ,  fd As  ConstituentProfileDashboardVolunteerTypesDatalistFilterData )
		' Copied only when an expression is bound. An unbound argument leaves the filter's
		' existing CONSTITUENTID untouched, which differs from a bound one that yields Nothing.
		If Not Me.CONSTITUENTID.Expression Is Nothing Then
		    ' A bound expression that yields no value stores Nothing, since this field is a
		    ' Nullable(Of Guid).
		    fd.CONSTITUENTID = Me.CONSTITUENTID.Get(context)
		    End If
		    ' Checked separately from CONSTITUENTID, so either field may be set alone and the two
		    ' blocks can run in either order.
		    If Not Me.ISVISIBLE.Expression Is Nothing Then
		    fd.ISVISIBLE = Me.ISVISIBLE.Get(context)
		    End If
		
	End Sub
	
End Class

End Namespace
