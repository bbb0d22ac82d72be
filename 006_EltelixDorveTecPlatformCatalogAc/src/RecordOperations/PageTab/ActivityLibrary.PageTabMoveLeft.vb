' Wraps the page tab move-left client call as a workflow activity. ExecuteRecordOperation reads
' one record id from the activity context and forwards it, with the supplied provider, to
' PageTabMoveLeft.ExecuteOperation. The name, description and identifier are fixed per class.
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.PageTab
    ''' <summary>
    ''' These attributes give the toolbox the shared image resource and this label, and tie the
    ''' class to RecordOperationDesigner.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
    "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", _
    "PageTabMoveLeft (Execute)"), _
     System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperationDesigner))> _
    Public NotInheritable Class PageTabMoveLeftOperation
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperation

        ''' <summary>
        ''' An exception from the client call is not caught in this method.
        ''' </summary>
        Protected Overrides Sub ExecuteRecordOperation(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider)
            ' Read fresh on every execution.
            Dim recordIdValue As String = Me.RecordId.Get(context)
            Eltelix.DorveTec.Platform.Catalog.WebApiClient.RecordOperations.PageTab.PageTabMoveLeft.ExecuteOperation(provider, recordIdValue)
        End Sub

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Page Tab Move Left"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Moves a tab to the left on the given page"
            End Get
        End Property

        Public Overrides ReadOnly Property RecordOperationId() As System.Guid
            Get
                Return _recordOperationId
            End Get
        End Property
        ''' <summary>
        ''' Shared, so every instance returns one identifier.
        ''' </summary>
        Private Shared _recordOperationId As System.Guid

    End Class

End Namespace
