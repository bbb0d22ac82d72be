' Defines two workflow activities that load selection IDs through different searches.
' SelectionSearchLoad identifies the record type by a nullable Guid and can also filter by site,
' inactive status and a load-all-types flag. SelectionSearchByRecordTypeLoad takes the record type
' as text and adds an only-my-queries flag instead. In both, GetSearchListRows builds a fresh
' filter, copies in only the arguments whose expressions are bound, and returns the IDs from the
' matching search's static GetIDs call with the given provider. The two classes share no state.
Option Explicit On
Option Strict On
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.Selection
Imports Eltelix.DorveTec.WebAPI
Namespace SearchLists.Selection
	''' <summary>
	''' The Designer attribute ties the activity to the shared search list designer. The toolbox
	''' attribute supplies the icon resource name and the label shown in the toolbox.
	''' </summary>
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	<Global.System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoadDesigner))>  _
	<Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute),"Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png","SelectionSearch (Load)")>  _
	Public NotInheritable Class SelectionSearchLoad
		 Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoad 
		
		<Diagnostics.DebuggerBrowsable(Diagnostics.DebuggerBrowsableState.Never)>  _
		Public Property NAME As Global.System.Activities.InArgument(Of String)
		<Diagnostics.DebuggerBrowsable(Diagnostics.DebuggerBrowsableState.Never)>  _
		Public Property RECORDTYPEID As Global.System.Activities.InArgument(Of System.Guid?)
		''' <summary>
		''' Unlike the nullable arguments, this enum argument cannot evaluate to Nothing, so when
		''' bound it always writes an enum value into the filter; when unbound the filter keeps its
		''' own initial value. The enum type is nested in SelectionSearchFilterData, which ties this
		''' argument to that filter class.
		''' </summary>
		<Diagnostics.DebuggerBrowsable(Diagnostics.DebuggerBrowsableState.Never)>  _
		Public Property IDSETFORMAT As Global.System.Activities.InArgument(Of SelectionSearchFilterData.IDSETFORMATVALUES)
		<Diagnostics.DebuggerBrowsable(Diagnostics.DebuggerBrowsableState.Never)>  _
		Public Property SITEID As Global.System.Activities.InArgument(Of System.Guid?)
		<Diagnostics.DebuggerBrowsable(Diagnostics.DebuggerBrowsableState.Never)>  _
		Public Property INCLUDEINACTIVE As Global.System.Activities.InArgument(Of Boolean?)
		<Diagnostics.DebuggerBrowsable(Diagnostics.DebuggerBrowsableState.Never)>  _
		Public Property LOADALLTYPES As Global.System.Activities.InArgument(Of Boolean?)
		
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Selection Search"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Search form for Selections."
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property
		
		''' <summary>
		''' Each call uses a new filter, so values from a previous execution never carry over into
		''' this query.
		''' </summary>
		Protected Overrides Function GetSearchListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As String()
			Dim filterData As SelectionSearchFilterData = New SelectionSearchFilterData()
			AssignValuesToFilterData(activityContext, filterData)
			Dim ids As String() = SelectionSearch.GetIDs(provider, filterData)
			Return ids
		End Function
		
		''' <summary>
		''' The six checks do not depend on each other. For example, binding only SITEID and
		''' INCLUDEINACTIVE, with INCLUDEINACTIVE evaluating to Nothing, sets SITEID, writes Nothing
		''' to INCLUDEINACTIVE, and leaves the other four fields at their initial values.
		''' </summary>
		Private Sub AssignValuesToFilterData(context As System.Activities.CodeActivityContext, fd As SelectionSearchFilterData)
			Dim expression As Activity
			
			expression = NAME.Expression
			If (expression IsNot Nothing) Then
				fd.NAME = NAME.Get(context)
			End If
			expression = RECORDTYPEID.Expression
			If (expression IsNot Nothing) Then
				fd.RECORDTYPEID = RECORDTYPEID.Get(context)
			End If
			expression = IDSETFORMAT.Expression
			If (expression IsNot Nothing) Then
				fd.IDSETFORMAT = IDSETFORMAT.Get(context)
			End If
			expression = SITEID.Expression
			If (expression IsNot Nothing) Then
				fd.SITEID = SITEID.Get(context)
			End If
			expression = INCLUDEINACTIVE.Expression
			If (expression IsNot Nothing) Then
				fd.INCLUDEINACTIVE = INCLUDEINACTIVE.Get(context)
			End If
			expression = LOADALLTYPES.Expression
			If (expression IsNot Nothing) Then
				fd.LOADALLTYPES = LOADALLTYPES.Get(context)
			End If
		End Sub
	End Class
	
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	<Global.System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoadDesigner))>  _
	<Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute),"Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png","SelectionSearchByRecordType (Load)")>  _
	Public NotInheritable Class SelectionSearchByRecordTypeLoad
		 Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoad 
		
		<Diagnostics.DebuggerBrowsable(Diagnostics.DebuggerBrowsableState.Never)>  _
		Public Property NAME As Global.System.Activities.InArgument(Of String)
		''' <summary>
		''' Record type as free text rather than a Guid. The string is passed to the filter exactly
		''' as evaluated, with no trimming or validation here.
		''' </summary>
		<Diagnostics.DebuggerBrowsable(Diagnostics.DebuggerBrowsableState.Never)>  _
		Public Property RECORDTYPE As Global.System.Activities.InArgument(Of String)
		<Diagnostics.DebuggerBrowsable(Diagnostics.DebuggerBrowsableState.Never)>  _
		Public Property IDSETFORMAT As Global.System.Activities.InArgument(Of SelectionSearchByRecordTypeFilterData.IDSETFORMATVALUES)
		<Diagnostics.DebuggerBrowsable(Diagnostics.DebuggerBrowsableState.Never)>  _
		Public Property ONLYSHOWMYQUERIES As Global.System.Activities.InArgument(Of Boolean?)
		<Diagnostics.DebuggerBrowsable(Diagnostics.DebuggerBrowsableState.Never)>  _
		Public Property SITEID As Global.System.Activities.InArgument(Of System.Guid?)
		<Diagnostics.DebuggerBrowsable(Diagnostics.DebuggerBrowsableState.Never)>  _
		Public Property INCLUDEINACTIVE As Global.System.Activities.InArgument(Of Boolean?)
		
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Selection Search by record type"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Search form for Selections, allowing the user to specify the record type via text-entry."
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property
		
		''' <summary>
		''' Same flow as SelectionSearchLoad but against SelectionSearchByRecordType, whose filter
		''' type also owns the IDSETFORMAT enum used by this class.
		''' </summary>
		Protected Overrides Function GetSearchListRows(provider As DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As String()
			Dim filterData As SelectionSearchByRecordTypeFilterData = New SelectionSearchByRecordTypeFilterData()
			AssignValuesToFilterData(activityContext, filterData)
			Dim ids As String() = SelectionSearchByRecordType.GetIDs(provider, filterData)
			Return ids
		End Function
		
		''' <summary>
		''' An argument property left as Nothing, rather than holding an empty InArgument, would
		''' fail on the Expression read. Each property must therefore hold an argument object before
		''' execution.
		''' </summary>
		Private Sub AssignValuesToFilterData(context As System.Activities.CodeActivityContext, fd As SelectionSearchByRecordTypeFilterData)
			Dim expression As Activity
			
			expression = NAME.Expression
			If (expression IsNot Nothing) Then
				fd.NAME = NAME.Get(context)
			End If
			expression = RECORDTYPE.Expression
			If (expression IsNot Nothing) Then
				fd.RECORDTYPE = RECORDTYPE.Get(context)
			End If
			expression = IDSETFORMAT.Expression
			If (expression IsNot Nothing) Then
				fd.IDSETFORMAT = IDSETFORMAT.Get(context)
			End If
			' A bound ONLYSHOWMYQUERIES that evaluates to False is still copied, so False and
			' unbound are separate cases for the filter.
			expression = ONLYSHOWMYQUERIES.Expression
			If (expression IsNot Nothing) Then
				fd.ONLYSHOWMYQUERIES = ONLYSHOWMYQUERIES.Get(context)
			End If
			expression = SITEID.Expression
			If (expression IsNot Nothing) Then
				fd.SITEID = SITEID.Get(context)
			End If
			expression = INCLUDEINACTIVE.Expression
			If (expression IsNot Nothing) Then
				fd.INCLUDEINACTIVE = INCLUDEINACTIVE.Get(context)
			End If
		End Sub
	End Class
End Namespace
