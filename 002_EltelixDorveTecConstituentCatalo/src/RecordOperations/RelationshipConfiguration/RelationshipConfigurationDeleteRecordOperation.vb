' Provides three sealed workflow activities over a relationship configuration record: delete, mark
' active and mark inactive. Each one reads RecordId from the activity context and passes it, with
' the web service provider, to the matching client operation's ExecuteOperation. Each class
' declares its own Shared operation id field, so the three ids are independent. The catalog name
' and description of each class are fixed strings that only label the operation.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.RelationshipConfiguration
Imports System.Activities

Namespace RecordOperations.RelationshipConfiguration

  ''' <summary>
  ''' The delete activity. Its toolbox label pairs the client operation name with (Execute), as its
  ''' two siblings do.
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  <Designer(GetType(RecordOperationDesigner))>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "RelationshipConfigurationDelete (Execute)")>
  Public NotInheritable Class RelationshipConfigurationDeleteOperation
    Inherits RecordOperation


    Private Shared _recordOperationId As Guid

    Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
      Dim RecId As String = RecordId.Get(context)
      ' Forwards the id unchanged to RelationshipConfigurationDelete. A Nothing or empty id is not
      ' screened here.
      RelationshipConfigurationDelete.ExecuteOperation(provider, RecId)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Relationship Configuration: Delete"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Used to delete relationship types and associated configuration data."
      End Get
    End Property

    Public Overrides ReadOnly Property RecordOperationId() As Guid
      Get
        Return _recordOperationId
      End Get
    End Property
  End Class
  ''' <summary>
  ''' The mark-active counterpart. It differs from the delete class only in the client operation it
  ''' calls and in its catalog text and label.
  ''' </summary>
  <Designer(GetType(RecordOperationDesigner))>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "RelationshipConfigurationMarkActive (Execute)")>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class RelationshipConfigurationMarkActiveOperation
    Inherits RecordOperation


    Private Shared _recordOperationId As Guid

    Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
      Dim RecId As String = RecordId.Get(context)
      ' Same call shape as the delete override, but routed to RelationshipConfigurationMarkActive.
      ' Only the id and provider are passed.
      RelationshipConfigurationMarkActive.ExecuteOperation(provider, RecId)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Relationship Configuration: Mark Active"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Used to mark relationship types active."
      End Get
    End Property

    Public Overrides ReadOnly Property RecordOperationId() As Guid
      Get
        Return _recordOperationId
      End Get
    End Property
  End Class
  ''' <summary>
  ''' The mark-inactive counterpart. Its attributes appear in yet another order, which has no effect
  ''' because attribute order carries no meaning.
  ''' </summary>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "RelationshipConfigurationMarkInactive (Execute)")>
  <Designer(GetType(RecordOperationDesigner))>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class RelationshipConfigurationMarkInactiveOperation
    Inherits RecordOperation


    ''' <summary>
    ''' Distinct from the fields of the same name in the sibling classes, because Shared members
    ''' belong to each class.
    ''' </summary>
    Private Shared _recordOperationId As Guid

    Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
      Dim RecId As String = RecordId.Get(context)
      ' Routed to RelationshipConfigurationMarkInactive. No validation or error handling happens
      ' in this override.
      RelationshipConfigurationMarkInactive.ExecuteOperation(provider, RecId)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Relationship Configuration: Mark Inactive"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Used to mark relationship types inactive."
      End Get
    End Property

    Public Overrides ReadOnly Property RecordOperationId() As Guid
      Get
        Return _recordOperationId
      End Get
    End Property
  End Class

End Namespace
