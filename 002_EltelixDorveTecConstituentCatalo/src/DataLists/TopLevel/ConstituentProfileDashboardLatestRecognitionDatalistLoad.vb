' Makes the latest-recognition dashboard datalist available as a workflow load activity. At run
' time it reads its FilterData argument and returns the rows that the datalist's GetRows fetches
' through the web service provider, so the filter object must already hold its values when the
' activity executes.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports System.CodeDom.Compiler
Imports System.Activities

Namespace DataLists.TopLevel

  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileDashboardLatestRecognitionDatalist (Load)")>
  <System.ComponentModel.Designer(GetType(DataListLoadDesigner))>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class ConstituentProfileDashboardLatestRecognitionDatalistLoad
    Inherits DataListLoad(Of ConstituentProfileDashboardLatestRecognitionDatalistRow)

    Public Property FilterData As InArgument(Of ConstituentProfileDashboardLatestRecognitionDatalistFilterData)

    ''' <summary>
    ''' Pulls the filter object for this execution from the activity context and hands it, with the
    ''' provider, to GetRows, returning the resulting row array as is.
    ''' </summary>
    Protected Overrides Function GetDataListRows(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As ConstituentProfileDashboardLatestRecognitionDatalistRow()
      Dim fd = Me.FilterData.Get(activityContext)
      Return ConstituentProfileDashboardLatestRecognitionDatalist.GetRows(provider, fd)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Constituent Profile Dashboard Latest Recognition Datalist"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This datalist returns information about a constituent's latest recognition that is " +
                   "used by the constituent profile dashboard."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
      Get
        Return ""
      End Get
    End Property
  End Class

End Namespace
