' Marks title code defaults inactive through a workflow activity. The execution override reads the
' record ID bound to the activity and sends it, with the supplied provider, to
' TitleCodeDefaultsMarkInactive.ExecuteOperation. Everything else returns constant catalog text
' and a constant identifier.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.TitleCodeConfiguration
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
 Designer(GetType(RecordOperationDesigner)),
 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
     "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", _
     "TitleCodeDefaultsMarkInactive (Execute)")> _
Public NotInheritable Class TitleCodeDefaultsMarkInactiveOperation
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperation

    ''' <summary>
    ''' Created once for the type and shared, so all instances return this same Guid from
    ''' RecordOperationId.
    ''' </summary>
    Private Shared _recordOperationId As New Guid("f25182e9-908d-4aff-a37d-b629abb40d59")

    Protected Overrides Sub ExecuteRecordOperation(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider)

        ' This must read from the context of the current run. The value reaches the client call
        ' unchanged, whether it is null, empty or a real ID.
        Dim p_recordId As String = Me.RecordId.Get(context)

        Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.TitleCodeConfiguration.TitleCodeDefaultsMarkInactive.ExecuteOperation( _
            provider, _
            p_recordId _
        )

    End Sub

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Title Code Defaults: Mark Inactive"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Used to mark title codes inactive."
        End Get
    End Property

    Public Overrides ReadOnly Property RecordOperationId() As System.Guid
        Get
            Return _recordOperationId
        End Get
    End Property

End Class
End Namespace
