' Deletes one volunteer constituency as a workflow activity. At execution it reads the bound
' record ID and passes it, with the web service provider, to
' VolunteerConstituencyDelete.ExecuteOperation. The rules for the delete are applied inside that
' client operation, not here. The other members only return fixed catalog data.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.VolunteerDateRange
<Designer(GetType(RecordOperationDesigner)),
 GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
     "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", _
     "VolunteerConstituencyDelete (Execute)")> _
Public NotInheritable Class VolunteerConstituencyDeleteOperation
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperation

    ''' <summary>
    ''' The Shared field holds one Guid for the type, so every instance reports the same identifier.
    ''' </summary>
    Private Shared _recordOperationId As New Guid("2eadeb4c-0d7b-4f1e-91d4-92a1b7304111")

    Protected Overrides Sub ExecuteRecordOperation(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider)

        ' The value is read from this run's context and forwarded as it is; nothing here rejects a
        ' null or empty ID.
        Dim p_recordId As String = Me.RecordId.Get(context)

        Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.VolunteerDateRange.VolunteerConstituencyDelete.ExecuteOperation( _
            provider, _
            p_recordId _
        )

    End Sub

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Volunteer Constituency: Delete"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This record operation is used to handle the rules of deleting a volunteer constituency."
        End Get
    End Property

    Public Overrides ReadOnly Property RecordOperationId() As System.Guid
        Get
            Return _recordOperationId
        End Get
    End Property    

End Class
End Namespace
