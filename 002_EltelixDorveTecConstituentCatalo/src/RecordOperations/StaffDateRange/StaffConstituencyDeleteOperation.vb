' Deletes one staff constituency as a workflow activity. It reads the record ID bound to the
' activity and passes it, with the provider, to StaffConstituencyDelete.ExecuteOperation. Any
' checks on the delete are made inside that client operation, not here. The remaining members
' return constant catalog data.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.StaffDateRange
<Designer(GetType(RecordOperationDesigner)),
 GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
     "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", _
     "StaffConstituencyDelete (Execute)")> _
Public NotInheritable Class StaffConstituencyDeleteOperation
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperation

    ''' <summary>
    ''' A single Shared Guid for the type, returned by RecordOperationId for every instance.
    ''' </summary>
    Private Shared _recordOperationId As New Guid("f516f831-d1aa-485b-b9c7-4a3788a727ec")

    Protected Overrides Sub ExecuteRecordOperation(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider)

        ' The value is resolved from this execution's context and forwarded as is, so a null or
        ' empty ID is not stopped here.
        Dim p_recordId As String = Me.RecordId.Get(context)

        Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.StaffDateRange.StaffConstituencyDelete.ExecuteOperation( _
            provider, _
            p_recordId _
        )

    End Sub

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Staff Constituency: Delete"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This record operation is used to handle the rules of deleting a staff constituency."
        End Get
    End Property

    Public Overrides ReadOnly Property RecordOperationId() As System.Guid
        Get
            Return _recordOperationId
        End Get
    End Property    

End Class
End Namespace
