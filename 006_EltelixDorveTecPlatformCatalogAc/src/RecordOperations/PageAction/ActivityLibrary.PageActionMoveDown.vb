' Wraps the page action move-down client call as a workflow activity. On each run,
' ExecuteRecordOperation reads one record id from the context and forwards it with the supplied
' provider to PageActionMoveDown.ExecuteOperation; the method returns nothing. The metadata
' overrides return constants.
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.PageAction
    ''' <summary>
    ''' The toolbox attribute receives the shared record-operation image name and this class's
    ''' label, and the Designer attribute selects RecordOperationDesigner.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
    "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", _
    "PageActionMoveDown (Execute)"), _
     System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperationDesigner))> _
    Public NotInheritable Class PageActionMoveDownOperation
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperation

        ''' <summary>
        ''' The provider is forwarded as given, so the target service depends entirely on the
        ''' caller.
        ''' </summary>
        Protected Overrides Sub ExecuteRecordOperation(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider)
            Dim recordIdValue As String = Me.RecordId.Get(context)
            Eltelix.DorveTec.Platform.Catalog.WebApiClient.RecordOperations.PageAction.PageActionMoveDown.ExecuteOperation(provider, recordIdValue)
        End Sub

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Page Action Move Down"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Moves an action down within the given group"
            End Get
        End Property

        Public Overrides ReadOnly Property RecordOperationId() As System.Guid
            Get
                Return _recordOperationId
            End Get
        End Property
        ''' <summary>
        ''' One Guid for the whole class, read by the property above.
        ''' </summary>
        Private Shared _recordOperationId As System.Guid

    End Class

End Namespace
