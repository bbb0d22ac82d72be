' Wires the largest-gift dashboard datalist into workflows through a load activity and a
' filter-assignment activity built on one filter data type. The assignment activity copies up to
' three bound arguments (constituent, visibility and selected currency) into a filter object. The
' load activity reads such an object from its FilterData argument at run time and asks the
' datalist's GetRows for matching rows through the web service provider.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports System.CodeDom.Compiler
Imports System.Activities

Namespace DataLists.TopLevel

  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileDashboardLargestGiftDatalist (Load)")>
  <System.ComponentModel.Designer(GetType(DataListLoadDesigner))>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class ConstituentProfileDashboardLargestGiftDatalistLoad
    Inherits DataListLoad(Of ConstituentProfileDashboardLargestGiftDatalistRow)

    Public Property FilterData As InArgument(Of ConstituentProfileDashboardLargestGiftDatalistFilterData)

    ''' <summary>
    ''' No filtering or post-processing happens here: the filter object obtained for this execution
    ''' goes straight to GetRows with the provider, and its row array is returned unchanged.
    ''' </summary>
    Protected Overrides Function GetDataListRows(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As ConstituentProfileDashboardLargestGiftDatalistRow()
      Dim fd = Me.FilterData.Get(activityContext)
      Return ConstituentProfileDashboardLargestGiftDatalist.GetRows(provider, fd)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Constituent Profile Dashboard Largest Gift Datalist"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This datalist returns information about a constituent's larget gift that is used " +
                   "by the constituent profile dashboard."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
      Get
        Return ""
      End Get
    End Property
  End Class

  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileDashboardLargestGiftDatalist (Filter Assign Values)")>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class ConstituentProfileDashboardLargestGiftDatalistFilterAssignValues
    Inherits DataListFilterAssignValues(Of ConstituentProfileDashboardLargestGiftDatalistFilterData)

    Public Property CONSTITUENTID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property ISVISIBLE As InArgument(Of System.Nullable(Of Boolean))
    ''' <summary>
    ''' Optional like the other arguments; when bound, its value, including Nothing, overwrites the
    ''' filter's currency field.
    ''' </summary>
    Public Property SELECTEDCURRENCYID As InArgument(Of System.Nullable(Of System.Guid))

    ''' <summary>
    ''' The three fields are handled independently. For example, binding only CONSTITUENTID and
    ''' SELECTEDCURRENCYID updates those two and leaves ISVISIBLE at whatever fd already held, since
    ''' an unbound argument has no Expression and is skipped.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFilterData(context As CodeActivityContext, fd As ConstituentProfileDashboardLargestGiftDatalistFilterData)
      If CONSTITUENTID.Expression IsNot Nothing Then fd.CONSTITUENTID = CONSTITUENTID.Get(context)
      If ISVISIBLE.Expression IsNot Nothing Then fd.ISVISIBLE = ISVISIBLE.Get(context)
      If SELECTEDCURRENCYID.Expression IsNot Nothing Then fd.SELECTEDCURRENCYID = SELECTEDCURRENCYID.Get(context)
    End Sub
  End Class

End Namespace
