' Turns the web API client's mark-active call for a correspondence process into a workflow
' activity. ExecuteRecordOperation pulls the record ID from the context and passes it, with the
' provider supplied by the caller, straight through to the client. The remaining members are
' constant catalog metadata.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.CorrespondenceProcess
    <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperationDesigner))>
    <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "CorrespondenceProcessMarkActive (Execute)")>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class CorrespondenceProcessMarkActiveOperation
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperation

        ''' <summary>
        ''' This adds no validation of its own, so whatever the argument holds, including Nothing,
        ''' is passed on unchanged to the client call.
        ''' </summary>
        Protected Overrides Sub ExecuteRecordOperation(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider)
            Dim recordIdValue As String = RecordId.Get(context)
            Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.CorrespondenceProcess.CorrespondenceProcessMarkActive.ExecuteOperation(provider, recordIdValue)
        End Sub

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Correspondence Process: Mark Active"
            End Get
        End Property

        ''' <summary>
        ''' This is a constant description string, independent of the record being processed.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Marks a correspondence process active."
            End Get
        End Property

        Public Overrides ReadOnly Property RecordOperationId() As System.Guid
            Get
                Return _recordOperationId
            End Get
        End Property
        ''' <summary>
        ''' This is a shared field, read by the property above.
        ''' </summary>
        Private Shared _recordOperationId As System.Guid
    End Class
End Namespace
