' Provides three sealed workflow activities over one interaction subcategory record: delete, mark
' active and mark inactive. Each follows the same path: read RecordId from the activity context,
' then pass it with the web service provider to the matching client operation's ExecuteOperation.
' Each class keeps its own Shared operation id field, so the three ids are separate values even
' though the code is the same. Each class's catalog name and description are fixed strings.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.InteractionSubcategory
Imports System.Activities

Namespace RecordOperations.InteractionSubcategory

  ''' <summary>
  ''' The delete activity. Its toolbox label string follows the pattern of the client operation name
  ''' followed by (Execute).
  ''' </summary>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  <Designer(GetType(RecordOperationDesigner))>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "InteractionSubcategoryDelete (Execute)")>
  Public NotInheritable Class InteractionSubcategoryDeleteOperation
    Inherits RecordOperation


    Private Shared _recordOperationId As Guid

    Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
      Dim RecId As String = RecordId.Get(context)
      ' Forwards the id unchanged to InteractionSubcategoryDelete. A Nothing or empty id is not
      ' screened here.
      InteractionSubcategoryDelete.ExecuteOperation(provider, RecId)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Interaction Subcategory: Delete"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This handles the deletion of an interaction subcategory."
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
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  <Designer(GetType(RecordOperationDesigner))>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "InteractionSubcategoryMarkActive (Execute)")>
  Public NotInheritable Class InteractionSubcategoryMarkActiveOperation
    Inherits RecordOperation


    Private Shared _recordOperationId As Guid

    Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
      Dim RecId As String = RecordId.Get(context)
      ' Same call shape as the delete override, but routed to InteractionSubcategoryMarkActive.
      ' The record id is the only data sent besides the provider.
      InteractionSubcategoryMarkActive.ExecuteOperation(provider, RecId)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Interaction Subcategory: Mark Active"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This record operation is used to mark an interaction subcategory active."
      End Get
    End Property

    Public Overrides ReadOnly Property RecordOperationId() As Guid
      Get
        Return _recordOperationId
      End Get
    End Property
  End Class
  ''' <summary>
  ''' The mark-inactive counterpart. Its attributes are listed in a different order from the other
  ''' two classes, which has no effect because attribute order carries no meaning.
  ''' </summary>
  <Designer(GetType(RecordOperationDesigner))>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "InteractionSubcategoryMarkInactive (Execute)")>
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class InteractionSubcategoryMarkInactiveOperation
    Inherits RecordOperation


    ''' <summary>
    ''' Separate from the fields of the same name in the sibling classes, because Shared members
    ''' belong to each class, not to the namespace.
    ''' </summary>
    Private Shared _recordOperationId As Guid

    Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
      Dim RecId As String = RecordId.Get(context)
      InteractionSubcategoryMarkInactive.ExecuteOperation(provider, RecId)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Interaction Subcategory: Mark Inactive"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This record operation is used to mark an interaction subcategory inactive."
      End Get
    End Property

    Public Overrides ReadOnly Property RecordOperationId() As Guid
      Get
        Return _recordOperationId
      End Get
    End Property
  End Class
End Namespace
