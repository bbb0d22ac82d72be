' Exposes ReportSnapshotDeleteFromCatalogAndReportServer.ExecuteOperation as a workflow activity.
' ExecuteRecordOperation reads the record id from the activity context and forwards it with the
' provider. The class differs from ReportSnapshotDeleteOperation only in that client call and in
' its constant name, description and shared identifier.
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.ReportSnapshot
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
    "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", _
    "ReportSnapshotDeleteFromCatalogAndReportServer (Execute)"), _
     System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperationDesigner))> _
    Public NotInheritable Class ReportSnapshotDeleteFromCatalogAndReportServerOperation
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperation

        ''' <summary>
        ''' Whatever work spans the catalog and the report server is done inside the one client
        ''' call; this method adds nothing around it.
        ''' </summary>
        Protected Overrides Sub ExecuteRecordOperation(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider)
            ' Taken from the current run's context and passed on unchecked.
            Dim recordIdValue As String = Me.RecordId.Get(context)
            Eltelix.DorveTec.Platform.Catalog.WebApiClient.RecordOperations.ReportSnapshot.ReportSnapshotDeleteFromCatalogAndReportServer.ExecuteOperation(provider, recordIdValue)
        End Sub

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Report Snapshot: Delete from catalog and report server"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Deletes a report snapshot from the catalog and the report server."
            End Get
        End Property

        Public Overrides ReadOnly Property RecordOperationId() As System.Guid
            Get
                Return _recordOperationId
            End Get
        End Property
        ''' <summary>
        ''' One identifier held for the class, not per instance.
        ''' </summary>
        Private Shared _recordOperationId As System.Guid

    End Class

End Namespace
