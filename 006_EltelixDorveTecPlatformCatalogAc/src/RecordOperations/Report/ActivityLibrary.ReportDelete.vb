' Exposes the report delete client call to workflows. ExecuteRecordOperation reads the record id
' from the activity context and passes it with the provider to ReportDelete.ExecuteOperation. It
' calls a different client class from the catalog-and-report-server variant that shares this
' namespace.
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.Report
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
    "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", _
    "ReportDelete (Execute)"), _
     System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperationDesigner))> _
    Public NotInheritable Class ReportDeleteOperation
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperation

        ''' <summary>
        ''' The provider is forwarded untouched, so the target service depends on the caller.
        ''' </summary>
        Protected Overrides Sub ExecuteRecordOperation(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider)
            ' A per-run value that is not validated here.
            Dim recordIdValue As String = Me.RecordId.Get(context)
            Eltelix.DorveTec.Platform.Catalog.WebApiClient.RecordOperations.Report.ReportDelete.ExecuteOperation(provider, recordIdValue)
        End Sub

        ''' <summary>
        ''' Constant display name used by every instance.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Report: Delete"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Deletes a report spec from the catalog."
            End Get
        End Property

        Public Overrides ReadOnly Property RecordOperationId() As System.Guid
            Get
                Return _recordOperationId
            End Get
        End Property
        ''' <summary>
        ''' Shared by every instance of this class.
        ''' </summary>
        Private Shared _recordOperationId As System.Guid

    End Class

End Namespace
