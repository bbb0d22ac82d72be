' Workflow activity that makes one country record the default. Its ExecuteRecordOperation override
' reads the record id from the running activity context and passes it, with the supplied web
' service provider, to CountryMarkDefaultUpdate.ExecuteOperation. The other members return fixed
' catalog metadata for the operation.
Option Strict On

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.RecordOperations.Country

Namespace RecordOperations.Country

    ''' <summary>
    ''' Make the selected country the default.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
    <System.ComponentModel.Designer(GetType(Workflow.CatalogActivities.RecordOperationDesigner))> _
    <Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "CountryMarkDefaultUpdate (Execute)")> _
    Public NotInheritable Class CountryMarkDefaultUpdateOperation
        Inherits Workflow.CatalogActivities.RecordOperation

        ''' <summary>
        ''' Shared by every instance of this class, so all instances report the same
        ''' RecordOperationId.
        ''' </summary>
        Private Shared _recordOperationId As Guid

        Protected Overrides Sub ExecuteRecordOperation(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider)
            ' The id comes from the RecordId argument bound for this run, so it must be read
            ' through the current context each time.
            Dim id = RecordId.Get(context)
            CountryMarkDefaultUpdate.ExecuteOperation(provider, id)
        End Sub

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                ' A fixed name, the same for every instance.
                Return "Country Mark Default: Update"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Make the selected country the default."
            End Get
        End Property

        Public Overrides ReadOnly Property RecordOperationId As System.Guid
            Get
                ' Returns the shared field unchanged, so every instance yields one identical
                ' value.
                Return _recordOperationId
            End Get
        End Property
    End Class

End Namespace
