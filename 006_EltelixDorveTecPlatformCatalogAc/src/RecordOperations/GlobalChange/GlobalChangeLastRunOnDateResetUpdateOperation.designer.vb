Option Strict On
Option Explicit On


Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.RecordOperations.GlobalChange

Namespace RecordOperations.GlobalChange
<System.ComponentModel.Designer(GetType(Workflow.CatalogActivities.RecordOperationDesigner))> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
<Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "GlobalChangeLastRunOnDateResetUpdate (Execute)")> _
Public NotInheritable Class GlobalChangeLastRunOnDateResetUpdateOperation
    Inherits Workflow.CatalogActivities.RecordOperation

    Private Shared _recordOperationId As Guid

    Protected Overrides Sub ExecuteRecordOperation(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider)
        Dim id = RecordId.Get(context)
        GlobalChangeLastRunOnDateResetUpdate.ExecuteOperation(provider, id)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Global Change Last Run On Date Reset: Update"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Resets the last run on date on the specified global change."
        End Get
    End Property

    Public Overrides ReadOnly Property RecordOperationId As System.Guid
        Get
            Return _recordOperationId
        End Get
    End Property
End Class
End Namespace
