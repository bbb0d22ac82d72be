' Turns the page delete client call into a workflow activity. ExecuteRecordOperation reads the
' record id from the activity context and passes it, with the provider it was given, to
' PageDelete.ExecuteOperation. The remaining overrides only return fixed catalog text and a
' class-wide identifier.
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.Page
    ''' <summary>
    ''' Binds the class to RecordOperationDesigner and gives the toolbox an image resource name and
    ''' a label.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
    "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", _
    "PageDelete (Execute)"), _
     System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperationDesigner))> _
    Public NotInheritable Class PageDeleteOperation
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperation

        Protected Overrides Sub ExecuteRecordOperation(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider)
            ' The id is taken from this run's context and passed on unchecked, so handling of a
            ' null or empty id is left to the client call.
            Dim recordIdValue As String = Me.RecordId.Get(context)
            Eltelix.DorveTec.Platform.Catalog.WebApiClient.RecordOperations.Page.PageDelete.ExecuteOperation(provider, recordIdValue)
        End Sub

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Page Delete"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Removes a page from the system"
            End Get
        End Property

        Public Overrides ReadOnly Property RecordOperationId() As System.Guid
            Get
                Return _recordOperationId
            End Get
        End Property
        ''' <summary>
        ''' Shared, so every instance of this class reports one identifier.
        ''' </summary>
        Private Shared _recordOperationId As System.Guid

    End Class

End Namespace
