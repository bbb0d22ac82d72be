' Wraps the section action move-right client call as a workflow activity. ExecuteRecordOperation
' takes the record id from the activity context and sends it, with the supplied provider, to
' PageSectionActionMoveRight.ExecuteOperation. Apart from that client class and its constants, it
' matches the move-left activity.
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.SectionAction
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
    "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", _
    "PageSectionActionMoveRight (Execute)"), _
     System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperationDesigner))> _
    Public NotInheritable Class PageSectionActionMoveRightOperation
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperation

        ''' <summary>
        ''' Exceptions from the client call are not caught in this method.
        ''' </summary>
        Protected Overrides Sub ExecuteRecordOperation(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider)
            ' Passed on without a check for null or empty.
            Dim recordIdValue As String = Me.RecordId.Get(context)
            Eltelix.DorveTec.Platform.Catalog.WebApiClient.RecordOperations.SectionAction.PageSectionActionMoveRight.ExecuteOperation(provider, recordIdValue)
        End Sub

        ''' <summary>
        ''' Constant, independent of the record being moved.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Page Section Action Move Right"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Moves an action to the right right within the given section"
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
