' Exposes four constituent data lists (history, interactions documentation, interactions, and
' interactions 2) as workflow activities, with two sealed classes for each list. Each Load
' activity reads a context record id and a filter object from the running workflow. It passes
' them, with the web service provider it is given, to the matching WebApiClient list's GetRows and
' returns the row array unchanged. Each FilterAssignValues activity writes into a filter object of
' the same type that its Load activity's FilterData argument accepts, and it copies only the
' arguments that are bound in the workflow. The Load classes also report fixed catalog metadata
' strings.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.Constituent
#Region "Interface Name: Constituent History List"
	''' <summary>
	''' Adds only the list-specific parts on top of DataListLoad: the argument reads, the GetRows
	''' call and the catalog strings. The base class declares GetDataListRows as the hook overridden
	''' here, and the attributes attach a designer and a toolbox icon and label.
	''' </summary>
	<System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentHistoryList (Load)")> _
	Public NotInheritable Class ConstituentHistoryListLoad
		Inherits DataListLoad(Of WebApiClient.DataLists.Constituent.ConstituentHistoryListRow)

		''' <summary>
		''' Only forwards to the base constructor; no state is set up here.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Passed unchanged to GetRows as the id of the record the list is loaded for; nothing here
		''' checks it for Nothing or an empty string.
		''' </summary>
		Public Property ContextRecordId() As InArgument(Of String)
		''' <summary>
		''' Its type is the one that ConstituentHistoryListFilterAssignValues fills, so that
		''' activity's output can feed this argument.
		''' </summary>
		Public Property FilterData() As InArgument(Of WebApiClient.DataLists.Constituent.ConstituentHistoryListFilterData)

		''' <summary>
		''' Gets its result by evaluating both arguments in the current activity context and handing
		''' them, with the provider, straight to ConstituentHistoryList.GetRows. It does no
		''' filtering, sorting or null check of its own, so whatever GetRows returns or throws
		''' reaches the caller as is.
		''' </summary>
		Protected Overrides Function GetDataListRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As System.Activities.CodeActivityContext) As WebApiClient.DataLists.Constituent.ConstituentHistoryListRow()
			' Workflow arguments can only be read through the context of the executing activity,
			' which is why the values are pulled here rather than stored on the instance.
			Dim contextRecordId_value As System.String = Me.ContextRecordId.Get(activityContext)
			Dim filterData_value As WebApiClient.DataLists.Constituent.ConstituentHistoryListFilterData = Me.FilterData.Get(activityContext)
			Dim dataListResults As WebApiClient.DataLists.Constituent.ConstituentHistoryListRow() = WebApiClient.DataLists.Constituent.ConstituentHistoryList.GetRows(provider, contextRecordId_value, filterData_value)

			Return dataListResults
		End Function
		''' <summary>
		''' Fixed strings that identify the catalog spec behind this activity. Changing them changes
		''' only the reported metadata, not which GetRows is called.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituent History List"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Displays historic audit information for a constituent."
			End Get
		End Property
		''' <summary>
		''' Declares the record type that ContextRecordId is meant to identify for this list.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return "Constituent"

			End Get
		End Property
	End Class

	''' <summary>
	''' Sets fields on a ConstituentHistoryListFilterData instance passed in as fd. Only arguments
	''' that have an expression bound in the workflow are written.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentHistoryList (Filter Assign Values)")> _
	Public NotInheritable Class ConstituentHistoryListFilterAssignValues
		Inherits DataListFilterAssignValues(Of WebApiClient.DataLists.Constituent.ConstituentHistoryListFilterData)

		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' The Nullable type lets a bound expression produce Nothing, and that Nothing is then
		''' copied into fd.USERID like any other value.
		''' </summary>
		Public Property USERID() As InArgument(Of System.Nullable(Of System.Guid))
		Public Property ACTIONTYPECODE() As InArgument(Of WebApiClient.DataLists.Constituent.ConstituentHistoryListFilterData.ACTIONTYPECODEVALUES)
		''' <summary>
		''' Brackets are required because Date is a Visual Basic keyword.
		''' </summary>
		Public Property [DATE]() As InArgument(Of System.Nullable(Of System.DateTime))

		''' <summary>
		''' Each argument is handled the same way: if its Expression is Nothing, the matching field
		''' in fd is left as it was; otherwise the evaluated value overwrites it. For example, with
		''' only DATE bound, USERID and ACTIONTYPECODE keep whatever fd already held.
		''' </summary>
		Protected Overrides Sub AssignValuesToFilterData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As WebApiClient.DataLists.Constituent.ConstituentHistoryListFilterData)
			' Checking Expression separates an argument that was never bound from one that is
			' bound and evaluates to Nothing or an enum's default. Without the check, unbound
			' arguments would overwrite fd with default values.
			Dim userIDProp As Activity = Me.USERID.Expression
			If userIDProp IsNot Nothing Then
				fd.USERID = USERID.Get(context)
			End If
			Dim aCTIONTYPECODEProp As Activity = Me.ACTIONTYPECODE.Expression
			If aCTIONTYPECODEProp IsNot Nothing Then
				fd.ACTIONTYPECODE = ACTIONTYPECODE.Get(context)
			End If
			Dim dATEProp As Activity = Me.[DATE].Expression
			If dATEProp IsNot Nothing Then
				fd.[DATE] = [DATE].Get(context)
			End If
		End Sub
	End Class
#End Region

#Region "Interface Name: Constituent Interactions Documentation List"
	''' <summary>
	''' Same pattern as the history list load, bound to the interactions documentation list's row
	''' and filter types.
	''' </summary>
	<System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentInteractionsDocumentationList (Load)")> _
	Public NotInheritable Class ConstituentInteractionsDocumentationListLoad
		Inherits DataListLoad(Of WebApiClient.DataLists.Constituent.ConstituentInteractionsDocumentationListRow)

		Public Sub New()
			MyBase.New()
		End Sub

		Public Property ContextRecordId() As InArgument(Of String)
		Public Property FilterData() As InArgument(Of WebApiClient.DataLists.Constituent.ConstituentInteractionsDocumentationListFilterData)

		''' <summary>
		''' Evaluates the two arguments and delegates to
		''' ConstituentInteractionsDocumentationList.GetRows, returning its array untouched.
		''' </summary>
		Protected Overrides Function GetDataListRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As System.Activities.CodeActivityContext) As WebApiClient.DataLists.Constituent.ConstituentInteractionsDocumentationListRow()
			Dim contextRecordId_value As System.String = Me.ContextRecordId.Get(activityContext)
			Dim filterData_value As WebApiClient.DataLists.Constituent.ConstituentInteractionsDocumentationListFilterData = Me.FilterData.Get(activityContext)
			Dim dataListResults As WebApiClient.DataLists.Constituent.ConstituentInteractionsDocumentationListRow() = WebApiClient.DataLists.Constituent.ConstituentInteractionsDocumentationList.GetRows(provider, contextRecordId_value, filterData_value)

			Return dataListResults
		End Function
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituent Interactions Documentation List"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This datalist returns all documentation for all of a constituent's interactions."
			End Get
		End Property
		''' <summary>
		''' Like the other loads in this file, this one reports Constituent as its context record
		''' type.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return "Constituent"

			End Get
		End Property
	End Class

	''' <summary>
	''' Attribute order differs from the history list classes, which has no effect on behaviour.
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentInteractionsDocumentationList (Filter Assign Values)")> _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentInteractionsDocumentationListFilterAssignValues
		Inherits DataListFilterAssignValues(Of WebApiClient.DataLists.Constituent.ConstituentInteractionsDocumentationListFilterData)

		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Enum-typed arguments are copied as the evaluated enum value, with no range or membership
		''' check here.
		''' </summary>
		Public Property DOCUMENTATIONTYPECODE() As InArgument(Of WebApiClient.DataLists.Constituent.ConstituentInteractionsDocumentationListFilterData.DOCUMENTATIONTYPECODEVALUES)
		Public Property TITLE() As InArgument(Of String)
		Public Property SITEFILTERMODE() As InArgument(Of WebApiClient.DataLists.Constituent.ConstituentInteractionsDocumentationListFilterData.SITEFILTERMODEVALUES)

		''' <summary>
		''' Applies the bound-only rule to three fields. Each check writes a different field, so
		''' their order does not affect the result.
		''' </summary>
		Protected Overrides Sub AssignValuesToFilterData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As WebApiClient.DataLists.Constituent.ConstituentInteractionsDocumentationListFilterData)
			Dim dOCUMENTATIONTYPECODEProp As Activity = Me.DOCUMENTATIONTYPECODE.Expression
			If dOCUMENTATIONTYPECODEProp IsNot Nothing Then
				fd.DOCUMENTATIONTYPECODE = DOCUMENTATIONTYPECODE.Get(context)
			End If
			Dim tITLEProp As Activity = Me.TITLE.Expression
			If tITLEProp IsNot Nothing Then
				' A bound TITLE expression that yields Nothing or an empty string is still copied,
				' replacing any earlier title in fd.
				fd.TITLE = TITLE.Get(context)
			End If
			Dim sITEFILTERMODEProp As Activity = Me.SITEFILTERMODE.Expression
			If sITEFILTERMODEProp IsNot Nothing Then
				fd.SITEFILTERMODE = SITEFILTERMODE.Get(context)
			End If
		End Sub
	End Class
#End Region

#Region "Interface Name: Constituent Interactions List"
	''' <summary>
	''' Load activity for the constituent interactions list. Its structure matches the other loads,
	''' so changes usually need repeating across all four.
	''' </summary>
	<System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentInteractionsList (Load)")> _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentInteractionsListLoad
		Inherits DataListLoad(Of WebApiClient.DataLists.Constituent.ConstituentInteractionsListRow)

		Public Sub New()
			MyBase.New()
		End Sub

		Public Property ContextRecordId() As InArgument(Of String)
		Public Property FilterData() As InArgument(Of WebApiClient.DataLists.Constituent.ConstituentInteractionsListFilterData)

		Protected Overrides Function GetDataListRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As System.Activities.CodeActivityContext) As WebApiClient.DataLists.Constituent.ConstituentInteractionsListRow()
			Dim contextRecordId_value As System.String = Me.ContextRecordId.Get(activityContext)
			Dim filterData_value As WebApiClient.DataLists.Constituent.ConstituentInteractionsListFilterData = Me.FilterData.Get(activityContext)
			' The only list-specific call; it must stay paired with the
			' ConstituentInteractionsListRow type that the class declares in Inherits.
			Dim dataListResults As WebApiClient.DataLists.Constituent.ConstituentInteractionsListRow() = WebApiClient.DataLists.Constituent.ConstituentInteractionsList.GetRows(provider, contextRecordId_value, filterData_value)

			Return dataListResults
		End Function
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Constituent Interactions List"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "List of interactions for a given constituent."
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return "Constituent"

			End Get
		End Property
	End Class

	''' <summary>
	''' Fills ConstituentInteractionsListFilterData from up to four bound arguments.
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentInteractionsList (Filter Assign Values)")> _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentInteractionsListFilterAssignValues
		Inherits DataListFilterAssignValues(Of WebApiClient.DataLists.Constituent.ConstituentInteractionsListFilterData)

		Public Sub New()
			MyBase.New()
		End Sub

		Public Property TYPEFILTER() As InArgument(Of System.Nullable(Of System.Guid))
		''' <summary>
		''' STARTDATE and ENDDATE are copied independently; this class does not compare them or
		''' check that they form a valid range.
		''' </summary>
		Public Property STARTDATE() As InArgument(Of System.Nullable(Of System.DateTime))
		Public Property ENDDATE() As InArgument(Of System.Nullable(Of System.DateTime))
		Public Property DATEFILTER() As InArgument(Of WebApiClient.DataLists.Constituent.ConstituentInteractionsListFilterData.DATEFILTERVALUES)

		''' <summary>
		''' Applies the bound-only rule per field, so a workflow can set just DATEFILTER and leave
		''' the date bounds in fd unchanged.
		''' </summary>
		Protected Overrides Sub AssignValuesToFilterData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As WebApiClient.DataLists.Constituent.ConstituentInteractionsListFilterData)
			Dim tYPEFILTERProp As Activity = Me.TYPEFILTER.Expression
			If tYPEFILTERProp IsNot Nothing Then
				fd.TYPEFILTER = TYPEFILTER.Get(context)
			End If
			Dim sTARTDATEProp As Activity = Me.STARTDATE.Expression
			If sTARTDATEProp IsNot Nothing Then
				fd.STARTDATE = STARTDATE.Get(context)
			End If
			Dim eNDDATEProp As Activity = Me.ENDDATE.Expression
			If eNDDATEProp IsNot Nothing Then
				fd.ENDDATE = ENDDATE.Get(context)
			End If
			Dim dATEFILTERProp As Activity = Me.DATEFILTER.Expression
			If dATEFILTERProp IsNot Nothing Then
				fd.DATEFILTER = DATEFILTER.Get(context)
			End If
		End Sub
	End Class
#End Region

#Region "Interface Name: Constituent Interactions List2"
	''' <summary>
	''' Mirrors ConstituentInteractionsListLoad but uses the List2 row, filter and GetRows types.
	''' Its description string is identical to that list's, so the spec name is what tells the two
	''' apart in the catalog.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentInteractionsList2 (Load)")> _
	<System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
	Public NotInheritable Class ConstituentInteractionsList2Load
		Inherits DataListLoad(Of WebApiClient.DataLists.Constituent.ConstituentInteractionsList2Row)

		Public Sub New()
			MyBase.New()
		End Sub

		Public Property ContextRecordId() As InArgument(Of String)
		Public Property FilterData() As InArgument(Of WebApiClient.DataLists.Constituent.ConstituentInteractionsList2FilterData)

		Protected Overrides Function GetDataListRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As System.Activities.CodeActivityContext) As WebApiClient.DataLists.Constituent.ConstituentInteractionsList2Row()
			Dim contextRecordId_value As System.String = Me.ContextRecordId.Get(activityContext)
			Dim filterData_value As WebApiClient.DataLists.Constituent.ConstituentInteractionsList2FilterData = Me.FilterData.Get(activityContext)
			' Delegates to ConstituentInteractionsList2.GetRows; mixing in the first interactions
			' list's types here would not compile against the declared row type.
			Dim dataListResults As WebApiClient.DataLists.Constituent.ConstituentInteractionsList2Row() = WebApiClient.DataLists.Constituent.ConstituentInteractionsList2.GetRows(provider, contextRecordId_value, filterData_value)

			Return dataListResults
		End Function
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				' The name differs from the first interactions list only by the trailing 2.
				Return "Constituent Interactions List2"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "List of interactions for a given constituent."
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return "Constituent"

			End Get
		End Property
	End Class

	''' <summary>
	''' Fills ConstituentInteractionsList2FilterData, which takes the first interactions list's
	''' fields plus SITEFILTERMODE and STATUS.
	''' </summary>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentInteractionsList2 (Filter Assign Values)")> _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentInteractionsList2FilterAssignValues
		Inherits DataListFilterAssignValues(Of WebApiClient.DataLists.Constituent.ConstituentInteractionsList2FilterData)

		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' This enum type is nested in the List2 filter data class, separate from the documentation
		''' list's SITEFILTERMODEVALUES, even though the names match.
		''' </summary>
		Public Property SITEFILTERMODE() As InArgument(Of WebApiClient.DataLists.Constituent.ConstituentInteractionsList2FilterData.SITEFILTERMODEVALUES)
		Public Property TYPEFILTER() As InArgument(Of System.Nullable(Of System.Guid))
		Public Property DATEFILTER() As InArgument(Of WebApiClient.DataLists.Constituent.ConstituentInteractionsList2FilterData.DATEFILTERVALUES)
		Public Property STARTDATE() As InArgument(Of System.Nullable(Of System.DateTime))
		Public Property ENDDATE() As InArgument(Of System.Nullable(Of System.DateTime))
		Public Property STATUS() As InArgument(Of WebApiClient.DataLists.Constituent.ConstituentInteractionsList2FilterData.STATUSVALUES)

		''' <summary>
		''' Runs the same bound-only check for six arguments. Because each one writes a distinct
		''' field, adding an argument means adding another independent check of the same form.
		''' </summary>
		Protected Overrides Sub AssignValuesToFilterData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As WebApiClient.DataLists.Constituent.ConstituentInteractionsList2FilterData)
			Dim sITEFILTERMODEProp As Activity = Me.SITEFILTERMODE.Expression
			If sITEFILTERMODEProp IsNot Nothing Then
				fd.SITEFILTERMODE = SITEFILTERMODE.Get(context)
			End If
			Dim tYPEFILTERProp As Activity = Me.TYPEFILTER.Expression
			If tYPEFILTERProp IsNot Nothing Then
				fd.TYPEFILTER = TYPEFILTER.Get(context)
			End If
			Dim dATEFILTERProp As Activity = Me.DATEFILTER.Expression
			If dATEFILTERProp IsNot Nothing Then
				fd.DATEFILTER = DATEFILTER.Get(context)
			End If
			Dim sTARTDATEProp As Activity = Me.STARTDATE.Expression
			If sTARTDATEProp IsNot Nothing Then
				fd.STARTDATE = STARTDATE.Get(context)
			End If
			Dim eNDDATEProp As Activity = Me.ENDDATE.Expression
			If eNDDATEProp IsNot Nothing Then
				fd.ENDDATE = ENDDATE.Get(context)
			End If
			' STATUS is copied only when bound, like the others; an unbound STATUS leaves
			' fd.STATUS at its existing value.
			Dim sTATUSProp As Activity = Me.STATUS.Expression
			If sTATUSProp IsNot Nothing Then
				fd.STATUS = STATUS.Get(context)
			End If
		End Sub
	End Class
#End Region

End Namespace
