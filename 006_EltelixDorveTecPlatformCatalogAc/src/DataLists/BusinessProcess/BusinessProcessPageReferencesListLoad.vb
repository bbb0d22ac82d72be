' Activity that lists the shell pages that use a given business process. At run time DataListLoad
' hands GetDataListRows a provider and a context. The business process id is read from
' ContextRecordId and forwarded with the provider to BusinessProcessPageReferencesList.GetRows.
' The rows come back unchanged, so the client call, not this code, decides their order and whether
' any are returned.
Imports System.Activities
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.BusinessProcess

Namespace DataLists.BusinessProcess

<ComponentModel.Designer(GetType(DataListLoadDesigner)), _
ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
"Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "BusinessProcessPageReferencesList (Load)"), GeneratedCode("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class BusinessProcessPageReferencesListLoad
  Inherits DataListLoad(Of BusinessProcessPageReferencesListRow)

  ''' <summary>
  ''' Business process id in string form, resolved for each execution from the activity context.
  ''' </summary>
  Public Property ContextRecordId As InArgument(Of String)

  Protected Overrides Function GetDataListRows( _
              ByVal provider As DorveTecWebServiceProvider, _
              ByVal activityContext As CodeActivityContext _
            ) As BusinessProcessPageReferencesListRow()

    Dim _ContextRecordId As String = ContextRecordId.Get(activityContext)

    Dim result As BusinessProcessPageReferencesListRow() = _
      BusinessProcessPageReferencesList.GetRows(provider, _ContextRecordId)

    Return result

  End Function

  Public Overrides ReadOnly Property CatalogSpecName() As String
    Get
      Return "Business Process Page References List"
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecDescription() As String
    Get
      Return "Displays information about the shell pages that use the given business process."
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
    Get
      Return "Business Process"
    End Get
  End Property

End Class

End Namespace
