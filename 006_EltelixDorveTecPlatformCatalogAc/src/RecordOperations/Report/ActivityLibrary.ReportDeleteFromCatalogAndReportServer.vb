' Exposes ReportDeleteFromCatalogAndReportServer.ExecuteOperation as a workflow activity. The
' record id read from the activity context and the provider given to ExecuteRecordOperation go to
' that call unchanged. It differs from ReportDeleteOperation only in the client class it calls and
' in its constant name, description and shared identifier.
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.Report
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
    "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", _
    "ReportDeleteFromCatalogAndReportServer (Execute)"), _
     System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperationDesigner))> _
    Public NotInheritable Class ReportDeleteFromCatalogAndReportServerOperation
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperation

        ''' <summary>
        ''' Any work on the catalog or the report server happens inside the single client call; this
        ''' method adds no steps of its own around it.
        ''' </summary>
        Protected Overrides Sub ExecuteRecordOperation(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider)
            ' Read per run and forwarded without checks.
            Dim recordIdValue As String = Me.RecordId.Get(context)
            Eltelix.DorveTec.Platform.Catalog.WebApiClient.RecordOperations.Report.ReportDeleteFromCatalogAndReportServer.ExecuteOperation(provider, recordIdValue)
        End Sub

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Report: Delete from catalog and report server"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Deletes a report spec from the catalog and the report server."
            End Get
        End Property

        Public Overrides ReadOnly Property RecordOperationId() As System.Guid
            Get
                Return _recordOperationId
            End Get
        End Property
        ''' <summary>
        ''' Shared field, so all instances report the same identifier.
        ''' </summary>
        Private Shared _recordOperationId As System.Guid

    End Class

End Namespace
