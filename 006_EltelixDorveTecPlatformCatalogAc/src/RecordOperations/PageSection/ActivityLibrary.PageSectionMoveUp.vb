' Exposes the page section move-up client call as a workflow activity. The id read from the
' activity context is the only per-run input, and it goes, with the given provider, to
' PageSectionMoveUp.ExecuteOperation. The remaining overrides return fixed strings and a shared
' identifier.
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.PageSection
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
    "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", _
    "PageSectionMoveUp (Execute)"), _
     System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperationDesigner))> _
    Public NotInheritable Class PageSectionMoveUpOperation
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperation

        ''' <summary>
        ''' Nothing is returned or written back to the context; the effect is whatever the client
        ''' call performs through the provider.
        ''' </summary>
        Protected Overrides Sub ExecuteRecordOperation(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider)
            ' Passed on unchecked, which leaves null or empty ids to the client call.
            Dim recordIdValue As String = Me.RecordId.Get(context)
            Eltelix.DorveTec.Platform.Catalog.WebApiClient.RecordOperations.PageSection.PageSectionMoveUp.ExecuteOperation(provider, recordIdValue)
        End Sub

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Page Section Move Up"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Moves a section up on the given page"
            End Get
        End Property

        Public Overrides ReadOnly Property RecordOperationId() As System.Guid
            Get
                Return _recordOperationId
            End Get
        End Property
        ''' <summary>
        ''' Shared by all instances of this class.
        ''' </summary>
        Private Shared _recordOperationId As System.Guid

    End Class

End Namespace
