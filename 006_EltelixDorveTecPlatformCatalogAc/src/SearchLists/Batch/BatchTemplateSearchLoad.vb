' Defines two workflow activities that run a server-side search and return the matching record IDs
' as strings: one for batch templates and one for batch types. Each plugs into SearchListLoad by
' overriding GetSearchListRows. That method builds a fresh filter object, copies in only the
' filter arguments that have an expression bound, and passes the provider and filter to the search
' client's GetIDs. The two classes share no state, and every run builds its own filter object.
Imports System
Imports System.Activities
Imports system.ComponentModel

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.Batch
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow


Namespace SearchLists.Batch

  ''' <summary>
  ''' Registers the activity in the toolbox with an embedded icon resource and a display label, and
  ''' attaches SearchListLoadDesigner as its designer.
  ''' </summary>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "BatchTemplateSearch (Load)")> _
  <Designer(GetType(SearchListLoadDesigner))> _
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class BatchTemplateSearchLoad
    Inherits SearchListLoad

    Public Sub New()
      MyBase.New()
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Batch Template Search"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Search for batch templates."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
      Get
        Return ""
      End Get
    End Property

#Region " Filter Definitions "

    ''' <summary>
    ''' These are optional filter inputs; a filter left without an expression is never copied into
    ''' the filter object.
    ''' </summary>
    Public Property NAME() As InArgument(Of String)
    Public Property DESCRIPTION() As InArgument(Of String)
#End Region

    ''' <summary>
    ''' Receives the web service provider and the running activity's context. The filter object is
    ''' the only way argument values reach GetIDs, so the copy step has to come first.
    ''' </summary>
    Protected Overrides Function GetSearchListRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As System.Activities.CodeActivityContext) As String()
      Dim fd As New BatchTemplateSearchFilterData

      AssignValuesToFilterData(activityContext, fd)
      Dim rows As String() = BatchTemplateSearch.GetIDs(provider, fd)
      Return rows
    End Function

    Private Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As BatchTemplateSearchFilterData)
      ' Checking Expression first skips unbound arguments, so those fields keep whatever the new
      ' filter object holds. For example, binding only NAME to "Annual" sets fd.NAME to "Annual"
      ' and leaves fd.DESCRIPTION untouched.
      If Me.NAME.Expression IsNot Nothing Then fd.NAME = Me.NAME.Get(context)
      If Me.DESCRIPTION.Expression IsNot Nothing Then fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
    End Sub

  End Class


  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "BatchTypeSearch (Load)")> _
  <Designer(GetType(SearchListLoadDesigner))> _
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class BatchTypeSearchLoad
    Inherits SearchListLoad

    Public Sub New()
      MyBase.New()
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Batch Type Search"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "Search for batch type."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
      Get
        Return ""
      End Get
    End Property
#Region " Filter Definitions "

    Public Property NAME() As InArgument(Of String)
    Public Property DESCRIPTION() As InArgument(Of String)
#End Region

    ''' <summary>
    ''' Follows the same flow as the template search, but fills a BatchTypeSearchFilterData and
    ''' queries BatchTypeSearch instead.
    ''' </summary>
    Protected Overrides Function GetSearchListRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As System.Activities.CodeActivityContext) As String()
      Dim fd As New BatchTypeSearchFilterData

      AssignValuesToFilterData(activityContext, fd)
      Dim rows As String() = BatchTypeSearch.GetIDs(provider, fd)
      Return rows
    End Function

    Private Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As BatchTypeSearchFilterData)
      ' Get evaluates the argument against the passed context, so this only works while the
      ' activity is executing.
      If Me.NAME.Expression IsNot Nothing Then fd.NAME = Me.NAME.Get(context)
      If Me.DESCRIPTION.Expression IsNot Nothing Then fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
    End Sub

  End Class

End Namespace
