' Connects the latest-gift dashboard datalist to workflows through a load activity and a companion
' activity that assigns filter values. The assigner writes bound constituent, visibility and
' currency arguments into a filter data object. The load activity receives that type through
' FilterData and returns the rows that the datalist's GetRows produces from it and the web service
' provider.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports System.CodeDom.Compiler
Imports System.Activities

Namespace DataLists.TopLevel

  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileDashboardLatestGiftDatalist (Load)")>
  <System.ComponentModel.Designer(GetType(DataListLoadDesigner))>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class ConstituentProfileDashboardLatestGiftDatalistLoad
    Inherits DataListLoad(Of ConstituentProfileDashboardLatestGiftDatalistRow)

    Public Property FilterData As InArgument(Of ConstituentProfileDashboardLatestGiftDatalistFilterData)

    ''' <summary>
    ''' The filter value is resolved per execution from the activity context, so one activity
    ''' instance can run with different filters. The provider and that value are passed to GetRows,
    ''' whose array is returned directly.
    ''' </summary>
    Protected Overrides Function GetDataListRows(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As ConstituentProfileDashboardLatestGiftDatalistRow()
      Dim fd = Me.FilterData.Get(activityContext)
      Return ConstituentProfileDashboardLatestGiftDatalist.GetRows(provider, fd)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Constituent Profile Dashboard Latest Gift Datalist"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This datalist returns information about a constituent's latest gift that is used " +
                   "by the constituent profile dashboard."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
      Get
        Return ""
      End Get
    End Property
  End Class

  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileDashboardLatestGiftDatalist (Filter Assign Values)")>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class ConstituentProfileDashboardLatestGiftDatalistFilterAssignValues
    Inherits DataListFilterAssignValues(Of ConstituentProfileDashboardLatestGiftDatalistFilterData)

    Public Property CONSTITUENTID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property ISVISIBLE As InArgument(Of System.Nullable(Of Boolean))
    Public Property SELECTEDCURRENCYID As InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' Each check looks at whether the argument has an Expression, not at its value. A bound
    ''' argument whose expression evaluates to Nothing still overwrites the field with Nothing,
    ''' while an unbound one leaves the field untouched.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFilterData(context As CodeActivityContext, fd As ConstituentProfileDashboardLatestGiftDatalistFilterData)
      If CONSTITUENTID.Expression IsNot Nothing Then fd.CONSTITUENTID = CONSTITUENTID.Get(context)
      If ISVISIBLE.Expression IsNot Nothing Then fd.ISVISIBLE = ISVISIBLE.Get(context)
      If SELECTEDCURRENCYID.Expression IsNot Nothing Then fd.SELECTEDCURRENCYID = SELECTEDCURRENCYID.Get(context)
    End Sub
  End Class

End Namespace
