Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel


Namespace DataLists.TopLevel
''' <summary>
''' Load activity for ConstituentProfileRestrictionOptionsDataList
''' </summary>

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
 System.ComponentModel.Designer(GetType(DataListLoadDesigner)),  _
 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileRestrictionOptionsDataList (Load)")>  _
Public NotInheritable Class ConstituentProfileRestrictionOptionsDataListLoad
	Inherits DataListLoad(Of ConstituentProfileRestrictionOptionsDataListRow)
	
	''' <summary>
	''' Input filter data
	''' </summary>

	Public Property FilterData As InArgument(Of ConstituentProfileRestrictionOptionsDataListFilterData)

	
	''' <summary>
	''' Retrieve the rows from the datalist
	''' </summary>
	''' <param name="provider">The web service provider</param>
	''' <param name="activityContext">The current activity context</param>
	''' <returns>datalist rows</returns>
	
	Protected Overrides Function GetDataListRows(provider As  DorveTecWebServiceProvider , activityContext As  CodeActivityContext ) As ConstituentProfileRestrictionOptionsDataListRow()
		' The filter is read from the activity context of the current run, since argument values
		' are not kept on the activity object.
		Dim fd As ConstituentProfileRestrictionOptionsDataListFilterData = Me.FilterData.Get(activityContext)
		' The rows from GetRows are handed back unchanged, with no filtering or sorting added
		' here.
		Dim rows As ConstituentProfileRestrictionOptionsDataListRow() = ConstituentProfileRestrictionOptionsDataList.GetRows(provider, fd)
		Return rows
	
	End Function
	
	''' <summary>
	''' Gets the name that is defined on the datalist spec
	''' </summary>

	Public Overrides ReadOnly Property CatalogSpecName As  String 
		Get
			' Must match the spec's name character for character, including the spaces between
			' words.
			Return "Constituent Profile Restriction Options Data List"
		End Get
	End Property
	
	''' <summary>
	''' Gets the description that is defined on the datalist spec
	''' </summary>

	Public Overrides ReadOnly Property CatalogSpecDescription As  String 
		Get
			' Mirrors the spec's description, so change both together.
			Return "This datalist returns restriction option information that is used by the constituent profile dashboard."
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
''' Assign values activity for ConstituentProfileRestrictionOptionsDataList filter
''' </summary>

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileRestrictionOptionsDataList (Filter Assign Values)")>  _
Public NotInheritable Class ConstituentProfileRestrictionOptionsDataListFilterAssignValues
	Inherits DataListFilterAssignValues(Of ConstituentProfileRestrictionOptionsDataListFilterData)
	
	''' <summary>
	''' Gets or sets the input argument for the filter field: CONSTITUENTID
	''' </summary>

	Public Property CONSTITUENTID() As InArgument(Of Global.System.Nullable(Of  Guid ))
	
	''' <summary>
	''' Gets or sets the input argument for the filter field: ISVISIBLE
	''' </summary>

	Public Property ISVISIBLE() As InArgument(Of Global.System.Nullable(Of  Boolean ))
	
	''' <summary>
	''' Assign values activity for ConstituentProfileRestrictionOptionsDataList filter
	''' </summary>
	
	Protected Overrides Sub AssignValuesToFilterData( context As  CodeActivityContext ,  fd As  ConstituentProfileRestrictionOptionsDataListFilterData )
		' Copied only when an expression is bound. An unbound argument leaves the filter's
		' CONSTITUENTID as it was, while a bound one yielding Nothing overwrites it with Nothing.
		If Not Me.CONSTITUENTID.Expression Is Nothing Then
		    ' The field is Nullable(Of Guid), so an expression with no value stores Nothing.
		    fd.CONSTITUENTID = Me.CONSTITUENTID.Get(context)
		    End If
		    ' Checked independently of CONSTITUENTID, so either field may be set alone and the two
		    ' blocks can run in either order.
		    If Not Me.ISVISIBLE.Expression Is Nothing Then
		    fd.ISVISIBLE = Me.ISVISIBLE.Get(context)
		    End If
		
	End Sub
	
End Class

End Namespace
