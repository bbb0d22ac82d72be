' Workflow activity that loads the label templates linked to a business process output. Its
' context record is a business process output table key, so ContextRecordId is expected to hold
' that key's id rather than a business process id. DataListLoad calls GetDataListRows, which reads
' the id from the context, passes it with the provider to
' BusinessProcessOutputLabelTemplateList.GetRows, and returns the rows as received.
Imports System.Activities
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.BusinessProcessOutputTableKey

Namespace DataLists.BusinessProcessOutputTableKey

<ComponentModel.Designer(GetType(DataListLoadDesigner)), _
ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
"Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "BusinessProcessOutputLabelTemplateList (Load)"), GeneratedCode("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class BusinessProcessOutputLabelTemplateListLoad
  Inherits DataListLoad(Of BusinessProcessOutputLabelTemplateListRow)

  Public Property ContextRecordId As InArgument(Of String)

  Protected Overrides Function GetDataListRows( _
              ByVal provider As DorveTecWebServiceProvider, _
              ByVal activityContext As CodeActivityContext _
            ) As BusinessProcessOutputLabelTemplateListRow()

    Dim _ContextRecordId As String = ContextRecordId.Get(activityContext)

    ' No validation, filtering or exception handling surrounds this call, so an empty id or a
    ' failing request is passed straight through.
    Dim result As BusinessProcessOutputLabelTemplateListRow() = _
      BusinessProcessOutputLabelTemplateList.GetRows(provider, _ContextRecordId)

    Return result

  End Function

  Public Overrides ReadOnly Property CatalogSpecName() As String
    Get
      Return "Business Process Output Label Template List"
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecDescription() As String
    Get
      Return "Displays a list of label templates associated with a business process output."
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
    Get
      Return "Business Process Output Table Key"
    End Get
  End Property

End Class

End Namespace
