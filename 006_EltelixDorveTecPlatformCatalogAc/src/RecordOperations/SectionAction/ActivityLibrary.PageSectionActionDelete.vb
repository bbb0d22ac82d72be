' Wraps the page section action delete client call as a workflow activity. ExecuteRecordOperation
' pulls the record id from the activity context and passes it, with the given provider, to
' SectionAction.PageSectionActionDelete.ExecuteOperation. The other overrides return constants.
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.SectionAction
    ''' <summary>
    ''' The toolbox attribute receives the shared record-operation image name and this label; the
    ''' designer is RecordOperationDesigner.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
    "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", _
    "PageSectionActionDelete (Execute)"), _
     System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperationDesigner))> _
    Public NotInheritable Class PageSectionActionDeleteOperation
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperation

        ''' <summary>
        ''' Returns nothing and catches nothing; a failed delete leaves this method as an exception
        ''' from the client call.
        ''' </summary>
        Protected Overrides Sub ExecuteRecordOperation(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider)
            ' Not validated, so a null or empty value reaches the client.
            Dim recordIdValue As String = Me.RecordId.Get(context)
            Eltelix.DorveTec.Platform.Catalog.WebApiClient.RecordOperations.SectionAction.PageSectionActionDelete.ExecuteOperation(provider, recordIdValue)
        End Sub

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Page Section Action Delete"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Removes an action from the given page section"
            End Get
        End Property

        Public Overrides ReadOnly Property RecordOperationId() As System.Guid
            Get
                Return _recordOperationId
            End Get
        End Property
        ''' <summary>
        ''' Shared by all instances.
        ''' </summary>
        Private Shared _recordOperationId As System.Guid

    End Class

End Namespace
