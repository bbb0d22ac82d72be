' Compiled only when MONOREVERSEINTEROPHACK is not defined, these two workflow activities expose
' the smart field list. The load activity evaluates its FilterData argument and passes it, with
' the web service provider, to SmartFieldList.GetRows, then returns that row array unchanged. The
' assign activity writes a site filter mode into a SmartFieldListFilterData object. That value
' only shapes the rows if the same object is later supplied to a load activity's FilterData.
#If Not MONOREVERSEINTEROPHACK Then

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient

Namespace DataLists.TopLevel

	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "SmartFieldList (Load)")>
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<Designer(GetType(DataListLoadDesigner))> _
   Public NotInheritable Class SmartFieldListLoad
		Inherits DataListLoad(Of SmartFieldListRow)

		Public Property FilterData As InArgument(Of SmartFieldListFilterData)

		Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As SmartFieldListRow()
	  ' The filter is read when the activity executes, so changes made to the filter object after
	  ' this point do not affect the rows returned.
	  Dim fd as SmartFieldListFilterData = Me.FilterData.Get(activityContext)
			Dim rows() As SmartFieldListRow = SmartFieldList.GetRows(provider, fd)

			Return rows
		End Function
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Smart Field List"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Returns a list of smart fields."
			End Get
		End Property

		''' <summary>
		''' An empty string means no context record type is declared for this list.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property
	End Class

	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "SmartFieldList (Filter Assign Values)")>
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class SmartFieldListFilterAssignValues
		Inherits DataListFilterAssignValues(Of SmartFieldListFilterData)

		Public Property SITEFILTERMODE As InArgument(Of SmartFieldListFilterData.SITEFILTERMODEVALUES)

		Protected Overrides Sub AssignValuesToFilterData(context As CodeActivityContext, fd As SmartFieldListFilterData)

			' Only a bound argument is copied. An unbound SITEFILTERMODE leaves whatever mode the
			' filter object already holds.
			If Me.SITEFILTERMODE.Expression IsNot Nothing Then
				fd.SITEFILTERMODE = Me.SITEFILTERMODE.Get(context)
			End If

		End Sub

	End Class
End Namespace

#End If
