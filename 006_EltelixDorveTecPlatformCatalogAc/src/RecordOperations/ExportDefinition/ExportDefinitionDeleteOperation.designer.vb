Option Strict On
Option Explicit On


Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.RecordOperations.ExportDefinition

Namespace RecordOperations.ExportDefinition
<Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "ExportDefinitionDelete (Execute)")> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
<System.ComponentModel.Designer(GetType(Workflow.CatalogActivities.RecordOperationDesigner))> _
Public NotInheritable Class ExportDefinitionDeleteOperation
    Inherits Workflow.CatalogActivities.RecordOperation

    Private Shared _recordOperationId As Guid

    ''' <inheritdocs/>
    Protected Overrides Sub ExecuteRecordOperation(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider)
        Dim id As String = RecordId.Get(context)

        ExportDefinitionDelete.ExecuteOperation(provider, id)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Export Definition: Delete"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Deletes the specified export definition."
        End Get
    End Property

    Public Overrides ReadOnly Property RecordOperationId() As System.Guid
        Get
            Return _recordOperationId
        End Get
    End Property

End Class
End Namespace
