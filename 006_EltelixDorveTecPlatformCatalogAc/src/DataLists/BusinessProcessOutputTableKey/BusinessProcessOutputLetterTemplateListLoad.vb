' Loads the letter templates tied to a business process output as a workflow activity. The context
' record type is Business Process Output Table Key, so the id read from ContextRecordId names such
' a key. GetDataListRows, invoked by the DataListLoad base, forwards that id and the provider to
' BusinessProcessOutputLetterTemplateList.GetRows and returns the array unchanged. Apart from the
' client list it calls and its strings, it matches the label template loader.
Imports System.Activities
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.BusinessProcessOutputTableKey

Namespace DataLists.BusinessProcessOutputTableKey

<ComponentModel.Designer(GetType(DataListLoadDesigner)), _
ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
"Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "BusinessProcessOutputLetterTemplateList (Load)"), GeneratedCode("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class BusinessProcessOutputLetterTemplateListLoad
  Inherits DataListLoad(Of BusinessProcessOutputLetterTemplateListRow)

  ''' <summary>
  ''' Read only inside GetDataListRows, from the activity context of the current execution.
  ''' </summary>
  Public Property ContextRecordId As InArgument(Of String)

  Protected Overrides Function GetDataListRows( _
              ByVal provider As DorveTecWebServiceProvider, _
              ByVal activityContext As CodeActivityContext _
            ) As BusinessProcessOutputLetterTemplateListRow()

    Dim _ContextRecordId As String = ContextRecordId.Get(activityContext)

    Dim result As BusinessProcessOutputLetterTemplateListRow() = _
      BusinessProcessOutputLetterTemplateList.GetRows(provider, _ContextRecordId)

    Return result

  End Function

  Public Overrides ReadOnly Property CatalogSpecName() As String
    Get
      Return "Business Process Output Letter Template List"
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecDescription() As String
    Get
      Return "Displays a list of letter templates associated with a business process output."
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
    Get
      Return "Business Process Output Table Key"
    End Get
  End Property

End Class

End Namespace
