' Compiled only when MONOREVERSEINTEROPHACK is not defined, these activities let a workflow load
' smart query definitions. The load activity evaluates FilterData and forwards it with the web
' service provider to SmartQueryDefinitionList.GetRows, returning the result directly. The assign
' activity fills in the record type on a SmartQueryDefinitionListFilterData object. That object
' narrows the list only when it is the one bound to a load activity's FilterData.
#If Not MONOREVERSEINTEROPHACK Then

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient

Namespace DataLists.TopLevel

	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "SmartQueryDefinitionList (Load)")> _
	<Designer(GetType(DataListLoadDesigner))> _
	Public NotInheritable Class SmartQueryDefinitionListLoad
		Inherits DataListLoad(Of SmartQueryDefinitionListRow)

		Public Property FilterData As InArgument(Of SmartQueryDefinitionListFilterData)

		''' <summary>
		''' For example, a FilterData holding a RECORDTYPEID passes that Guid straight through to
		''' GetRows. The activity adds nothing of its own to the request.
		''' </summary>
		Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As SmartQueryDefinitionListRow()
	  Dim fd as SmartQueryDefinitionListFilterData = Me.FilterData.Get(activityContext)
			Dim rows() As SmartQueryDefinitionListRow = SmartQueryDefinitionList.GetRows(provider, fd)

			Return rows
		End Function
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Smart Query Definition List"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Returns a list of smart query definitions."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property
	End Class

	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "SmartQueryDefinitionList (Filter Assign Values)")>
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class SmartQueryDefinitionListFilterAssignValues
		Inherits DataListFilterAssignValues(Of SmartQueryDefinitionListFilterData)

		''' <summary>
		''' Because the type is a nullable Guid, a bound expression that evaluates to Nothing still
		''' writes Nothing into fd.RECORDTYPEID, clearing any earlier value.
		''' </summary>
		Public Property RECORDTYPEID As InArgument(Of Global.System.Nullable(Of Guid))

		Protected Overrides Sub AssignValuesToFilterData(context As CodeActivityContext, fd As SmartQueryDefinitionListFilterData)

			' Testing Expression rather than the value separates an unbound argument, which
			' changes nothing, from one bound to Nothing, which clears the field.
			If Me.RECORDTYPEID.Expression IsNot Nothing Then
				fd.RECORDTYPEID = Me.RECORDTYPEID.Get(context)
			End If

		End Sub

	End Class
End Namespace

#End If
