' Defines two sealed workflow activities for a name format function record: one deletes it, and
' one updates the household default. Both read RecordId from the activity context and pass it,
' with the web service provider, to their client operation's ExecuteOperation, and neither
' produces a result. Each class has its own Shared operation id and fixed catalog strings.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.NameFormatFunction
Imports System.Activities

Namespace RecordOperations.NameFormatFunction

  ''' <summary>
  ''' Record operation for deleting name format function
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  <Designer(GetType(RecordOperationDesigner))>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "NameFormatFunctionDelete (Execute)")>
  Public NotInheritable Class NameFormatFunctionDeleteOperation
    Inherits RecordOperation

    ''' <summary>
    ''' Shared per class, so this class and the household-default class each hold a distinct field.
    ''' </summary>
    Private Shared _recordOperationId As Guid

    Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
      Dim RecId As String = RecordId.Get(context)
      ' The id goes to NameFormatFunctionDelete unchanged. No validation or error handling happens
      ' in this override.
      NameFormatFunctionDelete.ExecuteOperation(provider, RecId)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Name Format Function Delete"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Used to delete the given Name Format Function"
      End Get
    End Property

    Public Overrides ReadOnly Property RecordOperationId() As Guid
      Get
        Return _recordOperationId
      End Get
    End Property
  End Class
  ''' <summary>
  ''' Record operation for updating the household default
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  <Designer(GetType(RecordOperationDesigner))>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "NameFormatFunctionUpdateHouseholdDefault (Execute)")>
  Public NotInheritable Class NameFormatFunctionUpdateHouseholdDefaultOperation
    Inherits RecordOperation

    ''' <summary>
    ''' Separate from the delete class's field, even though it is declared with the same name.
    ''' </summary>
    Private Shared _recordOperationId As Guid

    Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
      Dim RecId As String = RecordId.Get(context)
      ' Only the target differs from the delete override: the same record id is sent to
      ' NameFormatFunctionUpdateHouseholdDefault, and no other input is passed here.
      NameFormatFunctionUpdateHouseholdDefault.ExecuteOperation(provider, RecId)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Name Format Function Update Household Default"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        ' Fixed text that does not vary with the record being processed.
        Return "Used to set the default household name format"
      End Get
    End Property

    Public Overrides ReadOnly Property RecordOperationId() As Guid
      Get
        Return _recordOperationId
      End Get
    End Property
  End Class
End Namespace
