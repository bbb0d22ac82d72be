' Exposes the section action move-left client call to workflows. Each execution reads one record
' id from the activity context and hands it with the provider to
' PageSectionActionMoveLeft.ExecuteOperation. The name, description and identifier are fixed per
' class.
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.SectionAction
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
    "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", _
    "PageSectionActionMoveLeft (Execute)"), _
     System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperationDesigner))> _
    Public NotInheritable Class PageSectionActionMoveLeftOperation
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperation

        ''' <summary>
        ''' The provider is passed through as received; this method decides nothing about which
        ''' service is called.
        ''' </summary>
        Protected Overrides Sub ExecuteRecordOperation(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider)
            ' Read per run, so a single activity instance can move different actions across runs.
            Dim recordIdValue As String = Me.RecordId.Get(context)
            Eltelix.DorveTec.Platform.Catalog.WebApiClient.RecordOperations.SectionAction.PageSectionActionMoveLeft.ExecuteOperation(provider, recordIdValue)
        End Sub

        ''' <summary>
        ''' Constant name returned on every call.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Page Section Action Move Left"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Moves an action to the left within the given section"
            End Get
        End Property

        Public Overrides ReadOnly Property RecordOperationId() As System.Guid
            Get
                Return _recordOperationId
            End Get
        End Property
        ''' <summary>
        ''' Shared class-wide value returned by RecordOperationId.
        ''' </summary>
        Private Shared _recordOperationId As System.Guid

    End Class

End Namespace
