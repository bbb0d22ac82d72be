Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.RecordOperations.KPIInstance

Namespace RecordOperations.KPIInstance
<System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
<Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "KPIInstanceCreateStatusChangedAlert (Parameters Assign Values)")> _
Public NotInheritable Class KPIInstanceCreateStatusChangedAlertParametersAssignValues
    Inherits Workflow.CatalogActivities.RecordOpParametersAssignValues(Of KPIInstanceCreateStatusChangedAlertParamData)

    Public Property EMAILSUBJECT As System.Activities.InArgument(Of String)
    Public Property EMAILBODY As System.Activities.InArgument(Of String)

    Protected Overrides Sub AssignValuesToParameters(context As System.Activities.CodeActivityContext, params As KPIInstanceCreateStatusChangedAlertParamData)
        If EMAILSUBJECT.Expression IsNot Nothing Then
            params.EMAILSUBJECT = Me.EMAILSUBJECT.Get(context)
        End If
        If EMAILBODY.Expression IsNot Nothing Then
            params.EMAILBODY = Me.EMAILBODY.Get(context)
        End If
    End Sub

End Class
End Namespace
