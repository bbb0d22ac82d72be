' Exposes the web API client's attribute form extension toggle-enabled operation as a workflow
' activity. On execution it reads RecordId from the context and hands it with the web service
' provider to ExecuteOperation; the activity itself keeps no state about the flag. The other
' members supply fixed catalog text and a Shared operation id.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace RecordOperations.AttributeFormExtension
  ''' <summary>
  ''' Drawn by RecordOperationDesigner and shown in the toolbox as this operation's Execute entry.
  ''' </summary>
  <Designer(GetType(RecordOperationDesigner))>
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "AttributeFormExtensionToggleEnabled (Execute)")>
  Public NotInheritable Class AttributeFormExtensionToggleEnabledOperation
    Inherits RecordOperation

    ''' <summary>
    ''' Shared across instances and returned by RecordOperationId.
    ''' </summary>
    Private Shared _recordOperationId As Guid

    ''' <summary>
    ''' No current value is read before the call, so the toggle depends on the client operation
    ''' alone; the id is forwarded as given.
    ''' </summary>
    Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
      Dim operationRecordId As String = RecordId.Get(context)

      Eltelix.DorveTec.Platform.Catalog.WebApiClient.RecordOperations.AttributeFormExtension.AttributeFormExtensionToggleEnabled.ExecuteOperation(provider, operationRecordId)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Attribute Form Extension: Toggle Enabled"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "Toggles the enabled property of a given attribute form extension."
      End Get
    End Property

    Public Overrides ReadOnly Property RecordOperationId As System.Guid
      Get
        Return _recordOperationId
      End Get
    End Property
  End Class
End Namespace
