' Exposes the largest-recognition dashboard datalist to workflows as two activities that meet at a
' shared filter data type. One activity fills a filter object from whichever of its constituent,
' visibility and currency arguments are bound. The other takes a filter object as input and
' returns the datalist's rows, retrieved through the web service provider. Because the load step
' reads its FilterData argument only when it executes, the values assigned to the filter object
' before then are the ones sent.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports System.CodeDom.Compiler
Imports System.Activities

Namespace DataLists.TopLevel

  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileDashboardLargestRecognitionDatalist (Load)")>
  <System.ComponentModel.Designer(GetType(DataListLoadDesigner))>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class ConstituentProfileDashboardLargestRecognitionDatalistLoad
    Inherits DataListLoad(Of ConstituentProfileDashboardLargestRecognitionDatalistRow)

    Public Property FilterData As InArgument(Of ConstituentProfileDashboardLargestRecognitionDatalistFilterData)

    ''' <summary>
    ''' Gets the filter object for the current activity context and delegates the whole fetch to the
    ''' datalist's GetRows; this method adds no checks of its own.
    ''' </summary>
    Protected Overrides Function GetDataListRows(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As ConstituentProfileDashboardLargestRecognitionDatalistRow()
      Dim fd = Me.FilterData.Get(activityContext)
      Return ConstituentProfileDashboardLargestRecognitionDatalist.GetRows(provider, fd)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Constituent Profile Dashboard Largest Recognition Datalist"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This datalist returns information about a constituent's larget recognition that is " +
                   "used by the constituent profile dashboard."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
      Get
        Return ""
      End Get
    End Property
  End Class

  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileDashboardLargestRecognitionDatalist (Filter Assign Values)")>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class ConstituentProfileDashboardLargestRecognitionDatalistFilterAssignValues
    Inherits DataListFilterAssignValues(Of ConstituentProfileDashboardLargestRecognitionDatalistFilterData)

    Public Property CONSTITUENTID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property ISVISIBLE As InArgument(Of System.Nullable(Of Boolean))
    Public Property SELECTEDCURRENCYID As InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' Copying is bound-only: a field changes only when its argument has an Expression. If
    ''' ISVISIBLE is bound to an expression yielding True and the other two are unbound, only
    ''' fd.ISVISIBLE becomes True, and the constituent and currency fields keep their prior values.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFilterData(context As CodeActivityContext, fd As ConstituentProfileDashboardLargestRecognitionDatalistFilterData)
      If CONSTITUENTID.Expression IsNot Nothing Then fd.CONSTITUENTID = CONSTITUENTID.Get(context)
      If ISVISIBLE.Expression IsNot Nothing Then fd.ISVISIBLE = ISVISIBLE.Get(context)
      If SELECTEDCURRENCYID.Expression IsNot Nothing Then fd.SELECTEDCURRENCYID = SELECTEDCURRENCYID.Get(context)
    End Sub
  End Class

End Namespace
