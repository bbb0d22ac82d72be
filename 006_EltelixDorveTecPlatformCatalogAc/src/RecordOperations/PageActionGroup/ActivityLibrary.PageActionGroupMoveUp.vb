' Makes the page action group move-up client call available as a workflow activity.
' ExecuteRecordOperation takes the record id from the context and sends it with the provider to
' PageActionGroupMoveUp.ExecuteOperation. The overrides below it supply fixed catalog text and a
' per-class identifier.
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.PageActionGroup

    ''' <summary>
    ''' Same attributes as the other record operations, with the Designer listed first; attribute
    ''' order has no effect.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperationDesigner)), _
     Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
    "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", _
    "PageActionGroupMoveUp (Execute)")> _
    Public NotInheritable Class PageActionGroupMoveUpOperation
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperation

        Protected Overrides Sub ExecuteRecordOperation(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider)
            ' There is no check on the id here, so an empty or null value is passed to the client
            ' as is.
            Dim recordIdValue As String = Me.RecordId.Get(context)
            Eltelix.DorveTec.Platform.Catalog.WebApiClient.RecordOperations.PageActionGroup.PageActionGroupMoveUp.ExecuteOperation(provider, recordIdValue)
        End Sub

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Page Action Group Move Up"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Moves an action group up on the given page"
            End Get
        End Property

        Public Overrides ReadOnly Property RecordOperationId() As System.Guid
            Get
                Return _recordOperationId
            End Get
        End Property
        ''' <summary>
        ''' Held once for the class rather than per activity instance.
        ''' </summary>
        Private Shared _recordOperationId As System.Guid

    End Class

End Namespace
