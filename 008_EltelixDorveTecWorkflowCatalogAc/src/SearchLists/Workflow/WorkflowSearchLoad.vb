#Region " Imports "

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.SearchLists.Workflow

#End Region

Namespace SearchLists.Workflow

  ''' <summary>
  ''' Designer activity that runs the workflow definition search with an optional NAME filter and
  ''' yields the matching IDs as strings.
  ''' </summary>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "WorkflowSearch (Load)")> _
  <System.ComponentModel.Designer(GetType(SearchListLoadDesigner))> _
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class WorkflowSearchLoad
    Inherits SearchListLoad

    ' Public Input Properties
    ''' <summary>
    ''' The name of the workflow definition
    ''' </summary>
    Public Property NAME As System.Activities.InArgument(Of String)

#Region " Method Overrides "

    ''' <inheritdoc />
    Protected Overrides Function GetSearchListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As System.Activities.CodeActivityContext) As String()

      ' A new filter object on each execution, so a filter value from an earlier run never carries
      ' over into this one.
      Dim filterData As New WorkflowSearchFilterData

      ' Set each filter if an InArgument was provided for it.
      Me.AssignValuesToFilterData(activityContext, filterData)

      ' Initiate the search and return the result that was obtained.
      Dim result As String() = WebApiClient.SearchLists.Workflow.WorkflowSearch.GetIDs(provider, filterData)

      ' Returned exactly as GetIDs gave it, with no check here for Nothing or an empty array.
      Return result

    End Function

    ''' <summary>
    ''' Initializes the filter data with the properties from this activity.
    ''' </summary>
    Private Sub AssignValuesToFilterData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As WorkflowSearchFilterData)

      ' Copied only when an expression is bound to NAME; when none is bound, fd.NAME keeps the
      ' value the new filter object started with. A bound expression that evaluates to Nothing is
      ' still copied.
      If Me.NAME.Expression IsNot Nothing Then fd.NAME = Me.NAME.Get(context)

    End Sub

#End Region

#Region " Properties "

    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Workflow Search"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Search for a workflow definition."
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
