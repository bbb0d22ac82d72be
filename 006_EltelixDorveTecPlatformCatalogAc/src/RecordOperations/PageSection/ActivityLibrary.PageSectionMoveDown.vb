' Wraps the page section move-down client call for use in workflows. ExecuteRecordOperation
' resolves the record id from the context and calls PageSectionMoveDown.ExecuteOperation with it
' and the provider passed in. The catalog name, description and identifier come from constants.
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.PageSection
    ''' <summary>
    ''' The toolbox attribute gets the shared image resource name and this operation's label; the
    ''' Designer attribute selects RecordOperationDesigner.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
    "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", _
    "PageSectionMoveDown (Execute)"), _
     System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperationDesigner))> _
    Public NotInheritable Class PageSectionMoveDownOperation
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperation

        Protected Overrides Sub ExecuteRecordOperation(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider)
            ' Resolved for the current run from the activity context, so its value can differ
            ' between executions of one instance.
            Dim recordIdValue As String = Me.RecordId.Get(context)
            Eltelix.DorveTec.Platform.Catalog.WebApiClient.RecordOperations.PageSection.PageSectionMoveDown.ExecuteOperation(provider, recordIdValue)
        End Sub

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Page Section Move Down"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Moves a section down on the given page"
            End Get
        End Property

        Public Overrides ReadOnly Property RecordOperationId() As System.Guid
            Get
                Return _recordOperationId
            End Get
        End Property
        ''' <summary>
        ''' One value for the class, returned by RecordOperationId.
        ''' </summary>
        Private Shared _recordOperationId As System.Guid

    End Class

End Namespace
