' Compiled only when MONOREVERSEINTEROPHACK is undefined, these two workflow activities wrap the
' status list for the smart field business process. SmartFieldProcessStatusListLoad reads its
' filter argument and hands it, with the web service provider, to
' SmartFieldProcessStatusList.GetRows, returning that array as is.
' SmartFieldProcessStatusListFilterAssignValues sets StatusCode on a filter object. That setting
' only has an effect once the object is passed to a load activity's FilterData.
#If Not MONOREVERSEINTEROPHACK Then

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient

Namespace DataLists.TopLevel

	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "SmartFieldProcessStatusList (Load)")> _
	<Designer(GetType(DataListLoadDesigner))> _
	Public NotInheritable Class SmartFieldProcessStatusListLoad
		Inherits DataListLoad(Of SmartFieldProcessStatusListRow)

		Public Property FilterData As InArgument(Of SmartFieldProcessStatusListFilterData)

		''' <summary>
		''' Rows come back in whatever number and order GetRows returns them. No sorting or further
		''' filtering happens here.
		''' </summary>
		Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As SmartFieldProcessStatusListRow()
	  Dim fd as SmartFieldProcessStatusListFilterData = Me.FilterData.Get(activityContext)
			Dim rows() As SmartFieldProcessStatusListRow = SmartFieldProcessStatusList.GetRows(provider, fd)

			Return rows
		End Function
		''' <summary>
		''' CatalogSpecName and CatalogSpecDescription are fixed strings. Editing them changes only
		''' this text, never the rows fetched, because GetDataListRows does not read them.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Smart Field Process Status List"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Returns a status list for the Smart Field business process."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property
	End Class

	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "SmartFieldProcessStatusList (Filter Assign Values)")>
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class SmartFieldProcessStatusListFilterAssignValues
		Inherits DataListFilterAssignValues(Of SmartFieldProcessStatusListFilterData)

		''' <summary>
		''' The type is the filter's own StatusCodeVALUES enumeration, so a bound expression must
		''' yield one of its members.
		''' </summary>
		Public Property StatusCode As InArgument(Of SmartFieldProcessStatusListFilterData.StatusCodeVALUES)

		Protected Overrides Sub AssignValuesToFilterData(context As CodeActivityContext, fd As SmartFieldProcessStatusListFilterData)

			' When StatusCode is unbound, fd is left as it was. A bound StatusCode overwrites the
			' code fd held before.
			If Me.StatusCode.Expression IsNot Nothing Then
				fd.StatusCode = Me.StatusCode.Get(context)
			End If

		End Sub

	End Class
End Namespace

#End If
