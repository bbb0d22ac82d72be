' Runs the web API client's duplicate constituent match delete as a workflow activity. When
' executed, it reads the record ID bound to the inherited argument and hands it, with the
' provider, to the client call. The properties return fixed name, description and operation ID
' values.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.DuplicateConstituentMatch
    ''' <summary>
    ''' The toolbox attribute supplies the icon resource and the "(Execute)" label seen in the
    ''' designer toolbox. The Designer attribute ties the class to the shared record operation
    ''' designer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "DuplicateConstituentMatchDelete (Execute)")>
    <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperationDesigner))>
    Public NotInheritable Class DuplicateConstituentMatchDeleteOperation
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperation

        ''' <summary>
        ''' This returns nothing, and any exception is left to propagate.
        ''' </summary>
        Protected Overrides Sub ExecuteRecordOperation(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider)
            Dim recordIdValue As String = RecordId.Get(context)
            Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.DuplicateConstituentMatch.DuplicateConstituentMatchDelete.ExecuteOperation(provider, recordIdValue)
        End Sub

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Duplicate Constituent Match: Delete"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Delete a match between two potential duplicate constituents"
            End Get
        End Property

        Public Overrides ReadOnly Property RecordOperationId() As System.Guid
            Get
                Return _recordOperationId
            End Get
        End Property
        ''' <summary>
        ''' This holds one value per class because it is Shared.
        ''' </summary>
        Private Shared _recordOperationId As System.Guid
    End Class
End Namespace
