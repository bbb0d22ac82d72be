' Workflow activity that loads the Batch Exception Chain data list for a single batch.
' DataListLoad calls the GetDataListRows override with a web service provider and an activity
' context. The override reads ContextRecordId from the context, passes it with the provider to the
' client's GetRows, and returns that row array unchanged. The catalog properties only describe the
' activity and hold no logic.
Imports System.Activities
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.Batch

Namespace DataLists.Batch

<ComponentModel.Designer(GetType(DataListLoadDesigner)), _
ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
"Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "BatchExceptionChainDataList (Load)"), GeneratedCode("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class BatchExceptionChainDataListLoad
  Inherits DataListLoad(Of BatchExceptionChainDataListRow)

  ''' <summary>
  ''' Batch id as a string, supplied by the workflow at run time and read only in GetDataListRows.
  ''' </summary>
  Public Property ContextRecordId As InArgument(Of String)

  Protected Overrides Function GetDataListRows( _
              ByVal provider As DorveTecWebServiceProvider, _
              ByVal activityContext As CodeActivityContext _
            ) As BatchExceptionChainDataListRow()

    Dim _ContextRecordId As String = ContextRecordId.Get(activityContext)

    ' No check is made here for an empty id or an empty result; whatever GetRows returns or throws
    ' reaches the base class as is.
    Dim result As BatchExceptionChainDataListRow() = _
      BatchExceptionChainDataList.GetRows(provider, _ContextRecordId)

    Return result

  End Function

  Public Overrides ReadOnly Property CatalogSpecName() As String
    Get
      Return "Batch Exception Chain Data List"
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecDescription() As String
    Get
      Return "Shows the batches that lead up to the selected batch, and also all batches that followed."
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
    Get
      Return "Batch"
    End Get
  End Property

End Class

End Namespace
