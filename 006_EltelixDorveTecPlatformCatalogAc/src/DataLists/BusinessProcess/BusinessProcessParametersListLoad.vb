' Loads the parameter definitions of a business process as a workflow activity. GetDataListRows,
' called by the DataListLoad base, is the single runtime step. It takes the ContextRecordId value
' from the context, asks BusinessProcessParametersList.GetRows for the matching rows through the
' provider, and returns them without change. The catalog overrides are constant descriptions.
Imports System.Activities
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.BusinessProcess

Namespace DataLists.BusinessProcess

<ComponentModel.Designer(GetType(DataListLoadDesigner)), _
ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
"Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "BusinessProcessParametersList (Load)"), GeneratedCode("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class BusinessProcessParametersListLoad
  Inherits DataListLoad(Of BusinessProcessParametersListRow)

  Public Property ContextRecordId As InArgument(Of String)

  Protected Overrides Function GetDataListRows( _
              ByVal provider As DorveTecWebServiceProvider, _
              ByVal activityContext As CodeActivityContext _
            ) As BusinessProcessParametersListRow()

    Dim _ContextRecordId As String = ContextRecordId.Get(activityContext)

    ' Errors from the web service call are not handled here and reach the caller of
    ' GetDataListRows.
    Dim result As BusinessProcessParametersListRow() = _
      BusinessProcessParametersList.GetRows(provider, _ContextRecordId)

    Return result

  End Function

  Public Overrides ReadOnly Property CatalogSpecName() As String
    Get
      Return "Business Process Parameters List"
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecDescription() As String
    Get
      Return "Displays the parameters defined for the given business process."
    End Get
  End Property

  ''' <summary>
  ''' Tells the catalog which kind of record the ContextRecordId value identifies.
  ''' </summary>
  Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
    Get
      Return "Business Process"
    End Get
  End Property

End Class

End Namespace
