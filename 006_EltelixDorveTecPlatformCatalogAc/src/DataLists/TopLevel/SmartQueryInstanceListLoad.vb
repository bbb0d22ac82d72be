' Compiled only when MONOREVERSEINTEROPHACK is undefined, these two activities give workflows
' access to the smart query instance list. SmartQueryInstanceListLoad evaluates its FilterData
' argument and passes it, with the web service provider, to SmartQueryInstanceList.GetRows,
' returning that array untouched. SmartQueryInstanceListFilterAssignValues carries six optional
' arguments, each copied into the matching field of a SmartQueryInstanceListFilterData. This lets
' a workflow set any subset of name, record type, category, ownership, site mode and mobilized
' criteria. The filled filter affects results only once it is bound to a load activity.
#If Not MONOREVERSEINTEROPHACK Then

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient

Namespace DataLists.TopLevel

	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "SmartQueryInstanceList (Load)")>
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<Designer(GetType(DataListLoadDesigner))> _
   Public NotInheritable Class SmartQueryInstanceListLoad
		Inherits DataListLoad(Of SmartQueryInstanceListRow)

		Public Property FilterData As InArgument(Of SmartQueryInstanceListFilterData)

		Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As SmartQueryInstanceListRow()
	  Dim fd as SmartQueryInstanceListFilterData = Me.FilterData.Get(activityContext)
			Dim rows() As SmartQueryInstanceListRow = SmartQueryInstanceList.GetRows(provider, fd)

			Return rows
		End Function
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Smart Query Instance List"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Returns a list of smart query instances."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property
	End Class

	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "SmartQueryInstanceList (Filter Assign Values)")>
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class SmartQueryInstanceListFilterAssignValues
		Inherits DataListFilterAssignValues(Of SmartQueryInstanceListFilterData)

		''' <summary>
		''' Each argument below maps one to one onto the same-named property of
		''' SmartQueryInstanceListFilterData.
		''' </summary>
		Public Property NAME As InArgument(Of String)
		Public Property RECORDTYPEID As InArgument(Of Global.System.Nullable(Of Guid))
		Public Property QUERYCATEGORYCODEID As InArgument(Of Global.System.Nullable(Of Guid))
		''' <summary>
		''' ONLYSHOWMYQUERIES and ONLYSHOWMOBILIZED are nullable Booleans, so each can carry True,
		''' False or Nothing into the filter.
		''' </summary>
		Public Property ONLYSHOWMYQUERIES As InArgument(Of Global.System.Nullable(Of Boolean))
		Public Property SITEFILTERMODE As InArgument(Of SmartQueryInstanceListFilterData.SITEFILTERMODEVALUES)
		Public Property ONLYSHOWMOBILIZED As InArgument(Of Global.System.Nullable(Of Boolean))

		''' <summary>
		''' Each of the six arguments is checked on its own. For example, binding only NAME and
		''' SITEFILTERMODE updates those two fields of fd and keeps the other four exactly as fd
		''' already had them.
		''' </summary>
		Protected Overrides Sub AssignValuesToFilterData(context As CodeActivityContext, fd As SmartQueryInstanceListFilterData)

			' Only the presence of an expression is tested, so a NAME bound to an empty string is
			' still written into the filter.
			If Me.NAME.Expression IsNot Nothing Then
				fd.NAME = Me.NAME.Get(context)
			End If

			If Me.RECORDTYPEID.Expression IsNot Nothing Then
				fd.RECORDTYPEID = Me.RECORDTYPEID.Get(context)
			End If

			If Me.QUERYCATEGORYCODEID.Expression IsNot Nothing Then
				fd.QUERYCATEGORYCODEID = Me.QUERYCATEGORYCODEID.Get(context)
			End If

			If Me.ONLYSHOWMYQUERIES.Expression IsNot Nothing Then
				fd.ONLYSHOWMYQUERIES = Me.ONLYSHOWMYQUERIES.Get(context)
			End If

			' SITEFILTERMODE is a non-nullable enumeration, so when it is bound it always writes a
			' member of SITEFILTERMODEVALUES and can never clear the field.
			If Me.SITEFILTERMODE.Expression IsNot Nothing Then
				fd.SITEFILTERMODE = Me.SITEFILTERMODE.Get(context)
			End If

			If Me.ONLYSHOWMOBILIZED.Expression IsNot Nothing Then
				fd.ONLYSHOWMOBILIZED = Me.ONLYSHOWMOBILIZED.Get(context)
			End If

		End Sub

	End Class
End Namespace

#End If
