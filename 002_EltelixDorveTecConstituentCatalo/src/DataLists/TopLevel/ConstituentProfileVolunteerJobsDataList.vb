Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel


Namespace DataLists.TopLevel
''' <summary>
''' Load activity for ConstituentProfileVolunteerJobsDataList
''' </summary>

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
 System.ComponentModel.Designer(GetType(DataListLoadDesigner)),  _
 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileVolunteerJobsDataList (Load)")>  _
Public NotInheritable Class ConstituentProfileVolunteerJobsDataListLoad
	Inherits DataListLoad(Of ConstituentProfileVolunteerJobsDataListRow)
	
	''' <summary>
	''' Input filter data
	''' </summary>

	Public Property FilterData As InArgument(Of ConstituentProfileVolunteerJobsDataListFilterData)

	
	''' <summary>
	''' Retrieve the rows from the datalist
	''' </summary>
	''' <param name="provider">The web service provider</param>
	''' <param name="activityContext">The current activity context</param>
	''' <returns>datalist rows</returns>
	
	Protected Overrides Function GetDataListRows(provider As  DorveTecWebServiceProvider , activityContext As  CodeActivityContext ) As ConstituentProfileVolunteerJobsDataListRow()
		' Argument values are held per run in the activity context, so the filter is read here on
		' each execution.
		Dim fd As ConstituentProfileVolunteerJobsDataListFilterData = Me.FilterData.Get(activityContext)
		' Whatever GetRows returns is passed back unchanged, with no filtering or ordering here.
		Dim rows As ConstituentProfileVolunteerJobsDataListRow() = ConstituentProfileVolunteerJobsDataList.GetRows(provider, fd)
		Return rows
	
	End Function
	
	''' <summary>
	''' Gets the name that is defined on the datalist spec
	''' </summary>

	Public Overrides ReadOnly Property CatalogSpecName As  String 
		Get
			' Must stay identical to the spec's name, including the single joined word before
			' "Data List".
			Return "ConstituentProfileVolunteerJobs Data List"
		End Get
	End Property
	
	''' <summary>
	''' Gets the description that is defined on the datalist spec
	''' </summary>

	Public Overrides ReadOnly Property CatalogSpecDescription As  String 
		Get
			' Mirrors the spec's description, so edit both together.
			Return "Lists all of the volunteer jobs held by a constituent"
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
''' Assign values activity for ConstituentProfileVolunteerJobsDataList filter
''' </summary>

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileVolunteerJobsDataList (Filter Assign Values)")>  _
Public NotInheritable Class ConstituentProfileVolunteerJobsDataListFilterAssignValues
	Inherits DataListFilterAssignValues(Of ConstituentProfileVolunteerJobsDataListFilterData)
	
	''' <summary>
	''' Gets or sets the input argument for the filter field: CONSTITUENTID
	''' </summary>

	Public Property CONSTITUENTID() As InArgument(Of Global.System.Nullable(Of  Guid ))
	
	''' <summary>
	''' Gets or sets the input argument for the filter field: ISVISIBLE
	''' </summary>

	Public Property ISVISIBLE() As InArgument(Of Global.System.Nullable(Of  Boolean ))
	
	''' <summary>
	''' Assign values activity for ConstituentProfileVolunteerJobsDataList filter
	''' </summary>
	
	Protected Overrides Sub AssignValuesToFilterData( context As  CodeActivityContext ,  fd As  ConstituentProfileVolunteerJobsDataListFilterData )
		' Copied only when an expression is bound. An unbound CONSTITUENTID keeps the filter's
		' existing value, whereas a bound one yielding Nothing clears it.
		If Not Me.CONSTITUENTID.Expression Is Nothing Then
		    ' Since the field is a Nullable(Of Guid), an expression with no value writes Nothing.
		    fd.CONSTITUENTID = Me.CONSTITUENTID.Get(context)
		    End If
		    ' Independent of the CONSTITUENTID check, so ISVISIBLE can be supplied alone and the
		    ' blocks can run in either order.
		    If Not Me.ISVISIBLE.Expression Is Nothing Then
		    fd.ISVISIBLE = Me.ISVISIBLE.Get(context)
		    End If
		
	End Sub
	
End Class

End Namespace
