#Region " Imports "

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.SearchLists.WorkflowInstanceInfo

#End Region

Namespace SearchLists.WorkflowInstanceInfo

  ''' <summary>
  ''' Designer activity that searches workflow instances by lookup ID, catalog ID, start-date range
  ''' and running state, and yields the matching IDs as strings.
  ''' </summary>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "WorkflowInstanceSearch (Load)")> _
  <System.ComponentModel.Designer(GetType(SearchListLoadDesigner))> _
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class WorkflowInstanceSearchLoad
    Inherits SearchListLoad

    ' Public Input Properties
    ''' <summary>
    ''' Workflow Instance ID
    ''' </summary>
    Public Property LOOKUPID As System.Activities.InArgument(Of String)
    ''' <summary>
    ''' Workflow Catalog ID
    ''' </summary>
    Public Property BBWORKFLOWCATALOGID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))
    ''' <summary>
    ''' Workflows that started after specified date
    ''' </summary>
    Public Property STARTEDAFTERDATE As System.Activities.InArgument(Of System.Nullable(Of System.DateTime))
    ''' <summary>
    ''' Workflows that started before specified date
    ''' </summary>
    Public Property STARTEDBEFOREDATE As System.Activities.InArgument(Of System.Nullable(Of System.DateTime))
    ''' <summary>
    ''' If true include only running workflows
    ''' </summary>
    Public Property ONLYRUNNING As System.Activities.InArgument(Of System.Nullable(Of System.Boolean))


#Region " Method Overrides "

    ''' <inheritdoc />
    Protected Overrides Function GetSearchListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As System.Activities.CodeActivityContext) As String()

      ' A new filter object on each execution, so filters from an earlier run never carry over.
      Dim filterData As New WorkflowInstanceSearchFilterData

      ' Set each filter if an InArgument was provided for it.
      Me.AssignValuesToFilterData(activityContext, filterData)

      ' Initiate the search and return the result that was obtained.
      Dim result As String() = WebApiClient.SearchLists.WorkflowInstanceInfo.WorkflowInstanceSearch.GetIDs(provider, filterData)

      ' Returned exactly as GetIDs gave it, with no check here for Nothing or an empty array.
      Return result

    End Function

    ''' <summary>
    ''' Initializes the filter data with the properties from this activity.
    ''' </summary>
    Private Sub AssignValuesToFilterData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As WorkflowInstanceSearchFilterData)

      ' Each line sets its own field only when an expression is bound to that argument, so the
      ' lines are independent and their order does not matter. An unbound argument leaves its
      ' field as the new filter object started it.
      If Me.LOOKUPID.Expression IsNot Nothing Then fd.LOOKUPID = Me.LOOKUPID.Get(context)
      If Me.BBWORKFLOWCATALOGID.Expression IsNot Nothing Then fd.BBWORKFLOWCATALOGID = Me.BBWORKFLOWCATALOGID.Get(context)
      ' The two date bounds are copied as given; this code does not compare them with each other.
      If Me.STARTEDAFTERDATE.Expression IsNot Nothing Then fd.STARTEDAFTERDATE = Me.STARTEDAFTERDATE.Get(context)
      If Me.STARTEDBEFOREDATE.Expression IsNot Nothing Then fd.STARTEDBEFOREDATE = Me.STARTEDBEFOREDATE.Get(context)
      ' A nullable Boolean, so a bound expression can give True, False or Nothing, and whichever
      ' it gives is copied as is.
      If Me.ONLYRUNNING.Expression IsNot Nothing Then fd.ONLYRUNNING = Me.ONLYRUNNING.Get(context)

    End Sub

#End Region

#Region " Properties "

    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Workflow Instance Search"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Searches for a workflow instance record"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
      Get
        Return ""
      End Get
    End Property

#End Region 'Create Properties


  End Class


End Namespace
