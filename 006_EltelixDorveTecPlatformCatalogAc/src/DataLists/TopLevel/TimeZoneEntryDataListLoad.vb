' Compiled only when MONOREVERSEINTEROPHACK is not defined, these two workflow activities list
' time zone entries. The load activity evaluates FilterData and passes it, with the web service
' provider, to TimeZoneEntryDataList.GetRows, returning the resulting rows unchanged. The assign
' activity sets whether inactive entries are included on a TimeZoneEntryDataListFilterData object.
' That choice reaches the query only when the same object is later bound to a load activity's
' FilterData.
#If Not MONOREVERSEINTEROPHACK Then

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient

Namespace DataLists.TopLevel

	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "TimeZoneEntryDataList (Load)")> _
	<Designer(GetType(DataListLoadDesigner))> _
	Public NotInheritable Class TimeZoneEntryDataListLoad
		Inherits DataListLoad(Of TimeZoneEntryDataListRow)

		Public Property FilterData As InArgument(Of TimeZoneEntryDataListFilterData)

		Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As TimeZoneEntryDataListRow()
	  ' The filter is evaluated at run time from the activity context, so each execution can see a
	  ' different filter object or value.
	  Dim fd as TimeZoneEntryDataListFilterData = Me.FilterData.Get(activityContext)
			Dim rows() As TimeZoneEntryDataListRow = TimeZoneEntryDataList.GetRows(provider, fd)

			Return rows
		End Function
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Time Zone Entry Data List"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Lists time zone entries."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property
	End Class

	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "TimeZoneEntryDataList (Filter Assign Values)")>
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class TimeZoneEntryDataListFilterAssignValues
		Inherits DataListFilterAssignValues(Of TimeZoneEntryDataListFilterData)

		''' <summary>
		''' Because the type is a nullable Boolean, a bound argument copies True, False or Nothing
		''' to fd.INCLUDEINACTIVE. An unbound one leaves the filter's prior value in place.
		''' </summary>
		Public Property INCLUDEINACTIVE As InArgument(Of Global.System.Nullable(Of Boolean))

		Protected Overrides Sub AssignValuesToFilterData(context As CodeActivityContext, fd As TimeZoneEntryDataListFilterData)

			' Checking Expression first keeps an unbound argument from overwriting a value another
			' step already set on fd.
			If Me.INCLUDEINACTIVE.Expression IsNot Nothing Then
				fd.INCLUDEINACTIVE = Me.INCLUDEINACTIVE.Get(context)
			End If

		End Sub

	End Class
End Namespace

#End If
