Option Strict On
Option Explicit On


Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.RecordOperations.KPIInstance

Namespace RecordOperations.KPIInstance
<Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "KPIInstanceCreateStatusChangedAlert (Execute)")> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
<System.ComponentModel.Designer(GetType(Workflow.CatalogActivities.RecordOperationDesigner))> _
Public NotInheritable Class KPIInstanceCreateStatusChangedAlertOperation
    Inherits Workflow.CatalogActivities.RecordOperation

    Public Property Parameters As System.Activities.InArgument(Of KPIInstanceCreateStatusChangedAlertParamData)

    Private Shared _recordOperationId As Guid

    Protected Overrides Sub ExecuteRecordOperation(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider)
        Dim params As KPIInstanceCreateStatusChangedAlertParamData
        Dim id = RecordId.Get(context)
        params = Me.Parameters.Get(context)
        KPIInstanceCreateStatusChangedAlert.ExecuteOperation(provider, id, params)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "KPI Instance: Create Status Changed Alert"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Creates a status changed alert for the given KPI."
        End Get
    End Property

    Public Overrides ReadOnly Property RecordOperationId As Guid
        Get
            Return _recordOperationId
        End Get
    End Property

End Class
End Namespace
