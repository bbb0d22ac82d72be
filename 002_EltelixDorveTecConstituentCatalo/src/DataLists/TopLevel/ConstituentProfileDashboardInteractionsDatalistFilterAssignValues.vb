' Two workflow activities for one dashboard datalist share a filter data type. One copies bound
' input arguments into a filter object. The other takes such an object as input and returns the
' datalist's rows, fetched through the web service provider. The load step sends whatever values
' the filter object holds when it runs, so any assignment to it has to happen earlier in the
' workflow.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports System.CodeDom.Compiler
Imports System.Activities

Namespace DataLists.TopLevel

  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileDashboardInteractionsDatalist (Load)")>
  <System.ComponentModel.Designer(GetType(DataListLoadDesigner))>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class ConstituentProfileDashboardInteractionsDatalistLoad
    Inherits DataListLoad(Of ConstituentProfileDashboardInteractionsDatalistRow)

    Public Property FilterData As InArgument(Of ConstituentProfileDashboardInteractionsDatalistFilterData)

    ''' <summary>
    ''' Reads the filter argument for this execution from the activity context and passes it
    ''' unchanged, with the provider, to the datalist's GetRows; the resulting array is returned as
    ''' is.
    ''' </summary>
    Protected Overrides Function GetDataListRows(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As ConstituentProfileDashboardInteractionsDatalistRow()
      Dim fd = Me.FilterData.Get(activityContext)
      Return ConstituentProfileDashboardInteractionsDatalist.GetRows(provider, fd)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Constituent Profile Dashboard Interactions Datalist"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This datalist returns interaction information that is used by the constituent profile dashboard."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
      Get
        Return ""
      End Get
    End Property
  End Class

  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileDashboardInteractionsDatalist (Filter Assign Values)")>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class ConstituentProfileDashboardInteractionsDatalistFilterAssignValues
    Inherits DataListFilterAssignValues(Of ConstituentProfileDashboardInteractionsDatalistFilterData)

    Public Property CONSTITUENTID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property ISVISIBLE As InArgument(Of System.Nullable(Of Boolean))

    ''' <summary>
    ''' Each filter field is written only when its argument has an expression bound, so an unbound
    ''' argument leaves whatever value fd already held. A bound expression that evaluates to Nothing
    ''' does clear the field.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFilterData(context As CodeActivityContext, fd As ConstituentProfileDashboardInteractionsDatalistFilterData)
      If CONSTITUENTID.Expression IsNot Nothing Then fd.CONSTITUENTID = CONSTITUENTID.Get(context)
      If ISVISIBLE.Expression IsNot Nothing Then fd.ISVISIBLE = ISVISIBLE.Get(context)
    End Sub
  End Class

End Namespace
