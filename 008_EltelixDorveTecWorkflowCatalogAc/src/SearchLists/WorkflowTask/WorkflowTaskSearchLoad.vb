' Runs a workflow task search as a workflow activity and yields the matching record IDs. The
' SearchListLoad base calls GetSearchListRows with a service provider and the activity context.
' That method builds a fresh filter object and lets AssignValuesToFilterData copy in the LOOKUPID
' argument. It then passes the filter to the WorkflowTaskSearch client and returns its string
' array unchanged. The other properties only supply fixed catalog text.
#Region " Imports "

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.SearchLists.WorkflowTask

#End Region

Namespace SearchLists.WorkflowTask

  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "WorkflowTaskSearch (Load)")> _
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  <System.ComponentModel.Designer(GetType(SearchListLoadDesigner))> _
  Public NotInheritable Class WorkflowTaskSearchLoad
    Inherits SearchListLoad

    ' Public Input Properties
    Public Property LOOKUPID As System.Activities.InArgument(Of String)

#Region " Method Overrides "

    ''' <inheritdoc />
    Protected Overrides Function GetSearchListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As System.Activities.CodeActivityContext) As String()

      ' A new filter object is created on each call, so no filter value carries over between
      ' executions of the activity.
      Dim filterData As New WorkflowTaskSearchFilterData

      ' Set each filter if an InArgument was provided for it.
      Me.AssignValuesToFilterData(activityContext, filterData)

      ' Initiate the search and return the result that was obtained.
      Dim result As String() = WebApiClient.SearchLists.WorkflowTask.WorkflowTaskSearch.GetIDs(provider, filterData)

      Return result

    End Function

    ''' <summary>
    ''' Initializes the filter data with the properties from this activity.
    ''' </summary>
    Private Sub AssignValuesToFilterData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As WorkflowTaskSearchFilterData)

      ' The argument is read only when a designer has bound an expression to it. An unbound
      ' LOOKUPID leaves the field as the new filter object set it, while a bound expression that
      ' evaluates to Nothing is still copied across.
      If Me.LOOKUPID.Expression IsNot Nothing Then fd.LOOKUPID = Me.LOOKUPID.Get(context)

    End Sub

#End Region

#Region " Properties "

    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Workflow Task Search"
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
