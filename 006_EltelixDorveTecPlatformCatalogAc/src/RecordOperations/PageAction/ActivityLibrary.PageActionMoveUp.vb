' Exposes the page action move-up client call to workflows. The only override that does work reads
' the record id from the activity context and hands it, with the provider, to
' PageActionMoveUp.ExecuteOperation. The name, description and identifier are constants that do
' not depend on the run.
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.PageAction
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
    "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", _
    "PageActionMoveUp (Execute)"), _
     System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperationDesigner))> _
    Public NotInheritable Class PageActionMoveUpOperation
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperation

        ''' <summary>
        ''' Nothing here catches an exception from the client call, so any failure propagates out of
        ''' this method unchanged.
        ''' </summary>
        Protected Overrides Sub ExecuteRecordOperation(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider)
            ' Read per execution, so one activity instance can act on a different record each run;
            ' the string is forwarded without validation.
            Dim recordIdValue As String = Me.RecordId.Get(context)
            Eltelix.DorveTec.Platform.Catalog.WebApiClient.RecordOperations.PageAction.PageActionMoveUp.ExecuteOperation(provider, recordIdValue)
        End Sub

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Page Action Move Up"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Moves an action up within the given group"
            End Get
        End Property

        Public Overrides ReadOnly Property RecordOperationId() As System.Guid
            Get
                Return _recordOperationId
            End Get
        End Property
        ''' <summary>
        ''' Shared field, so all instances return the same identifier.
        ''' </summary>
        Private Shared _recordOperationId As System.Guid

    End Class

End Namespace
