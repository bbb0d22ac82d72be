Option Strict On
Option Explicit On


Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.RecordOperations.KPIInstance

Namespace RecordOperations.KPIInstance
<System.ComponentModel.Designer(GetType(Workflow.CatalogActivities.RecordOperationDesigner))> _
<Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "KpiInstanceDelete (Execute)")> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
Public NotInheritable Class KpiInstanceDeleteOperation
    Inherits Workflow.CatalogActivities.RecordOperation

    Private Shared _recordOperationId As Guid

    Protected Overrides Sub ExecuteRecordOperation(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider)
        Dim id = RecordId.Get(context)
        KpiInstanceDelete.ExecuteOperation(provider, id)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Kpi Instance: Delete"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Deletes the specified kpi instance"
        End Get
    End Property

    Public Overrides ReadOnly Property RecordOperationId() As System.Guid
        Get
            Return _recordOperationId
        End Get
    End Property

End Class
End Namespace
