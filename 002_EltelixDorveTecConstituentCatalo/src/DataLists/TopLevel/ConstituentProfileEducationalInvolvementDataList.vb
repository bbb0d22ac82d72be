Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel


Namespace DataLists.TopLevel
''' <summary>
''' Load activity for ConstituentProfileEducationalInvolvementDataList
''' </summary>

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
 System.ComponentModel.Designer(GetType(DataListLoadDesigner)),  _
 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileEducationalInvolvementDataList (Load)")>  _
Public NotInheritable Class ConstituentProfileEducationalInvolvementDataListLoad
	Inherits DataListLoad(Of ConstituentProfileEducationalInvolvementDataListRow)
	
	''' <summary>
	''' Input filter data
	''' </summary>

	Public Property FilterData As InArgument(Of ConstituentProfileEducationalInvolvementDataListFilterData)

	
	''' <summary>
	''' Retrieve the rows from the datalist
	''' </summary>
	''' <param name="provider">The web service provider</param>
	''' <param name="activityContext">The current activity context</param>
	''' <returns>datalist rows</returns>
	
	Protected Overrides Function GetDataListRows(provider As  DorveTecWebServiceProvider , activityContext As  CodeActivityContext ) As ConstituentProfileEducationalInvolvementDataListRow()
		' The filter comes from the activity context of the current run rather than from a field
		' on the activity, so each execution reads its own value.
		Dim fd As ConstituentProfileEducationalInvolvementDataListFilterData = Me.FilterData.Get(activityContext)
		' The rows from GetRows are returned as they are, with no extra filtering or ordering
		' here.
		Dim rows As ConstituentProfileEducationalInvolvementDataListRow() = ConstituentProfileEducationalInvolvementDataList.GetRows(provider, fd)
		Return rows
	
	End Function
	
	''' <summary>
	''' Gets the name that is defined on the datalist spec
	''' </summary>

	Public Overrides ReadOnly Property CatalogSpecName As  String 
		Get
			' Must stay identical to the spec's name, including its mix of one joined word
			' followed by "Data List".
			Return "ConstituentProfileEducationalInvolvement Data List"
		End Get
	End Property
	
	''' <summary>
	''' Gets the description that is defined on the datalist spec
	''' </summary>

	Public Overrides ReadOnly Property CatalogSpecDescription As  String 
		Get
			' Mirrors the spec's description, so edit both at once.
			Return "List of a constituent's educational involvements"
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
''' Assign values activity for ConstituentProfileEducationalInvolvementDataList filter
''' </summary>

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileEducationalInvolvementDataList (Filter Assign Values)")>  _
Public NotInheritable Class ConstituentProfileEducationalInvolvementDataListFilterAssignValues
	Inherits DataListFilterAssignValues(Of ConstituentProfileEducationalInvolvementDataListFilterData)
	
	''' <summary>
	''' Gets or sets the input argument for the filter field: CONSTITUENTID
	''' </summary>

	Public Property CONSTITUENTID() As InArgument(Of Global.System.Nullable(Of  Guid ))
	
	''' <summary>
	''' Gets or sets the input argument for the filter field: ISVISIBLE
	''' </summary>

	Public Property ISVISIBLE() As InArgument(Of Global.System.Nullable(Of  Boolean ))
	
	''' <summary>
	''' Assign values activity for ConstituentProfileEducationalInvolvementDataList filter
	''' </summary>
	
	Protected Overrides Sub AssignValuesToFilterData( context As  CodeActivityContext ,  fd As  ConstituentProfileEducationalInvolvementDataListFilterData )
		' Only a bound argument is copied. An unbound CONSTITUENTID keeps whatever value the
		' filter data already had, while a bound one yielding Nothing clears it.
		If Not Me.CONSTITUENTID.Expression Is Nothing Then
		    ' The field is a Nullable(Of Guid), so an expression with no value writes Nothing
		    ' here.
		    fd.CONSTITUENTID = Me.CONSTITUENTID.Get(context)
		    End If
		    ' Independent of the CONSTITUENTID check, so ISVISIBLE can be supplied alone and the
		    ' order of the blocks does not matter.
		    If Not Me.ISVISIBLE.Expression Is Nothing Then
		    fd.ISVISIBLE = Me.ISVISIBLE.Get(context)
		    End If
		
	End Sub
	
End Class

End Namespace
