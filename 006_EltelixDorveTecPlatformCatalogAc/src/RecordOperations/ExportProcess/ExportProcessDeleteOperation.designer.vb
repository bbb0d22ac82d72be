Option Strict On
Option Explicit On


Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.RecordOperations.ExportProcess

Namespace RecordOperations.ExportProcess
<System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
<Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "ExportProcessDelete (Execute)")> _
<System.ComponentModel.Designer(GetType(Workflow.CatalogActivities.RecordOperationDesigner))> _
Public NotInheritable Class ExportProcessDeleteOperation
    Inherits Workflow.CatalogActivities.RecordOperation

    Private Shared _recordOperationId As Guid

    ''' <inheritdocs/>
    Protected Overrides Sub ExecuteRecordOperation(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider)
        Dim id As String = RecordId.Get(context)
        ExportProcessDelete.ExecuteOperation(provider, id)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Export Process: Delete"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Deletes an export."
        End Get
    End Property

    Public Overrides ReadOnly Property RecordOperationId() As System.Guid
        Get
            Return _recordOperationId
        End Get
    End Property

End Class
End Namespace
