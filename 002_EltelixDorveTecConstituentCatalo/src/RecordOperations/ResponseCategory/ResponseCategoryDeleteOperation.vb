' Deletes one response category through a workflow activity. The execution override reads the
' record ID bound to the activity and forwards it, with the web service provider, to
' ResponseCategoryDelete.ExecuteOperation. The properties below it only report constant catalog
' text and a constant identifier.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.ResponseCategory
<Designer(GetType(RecordOperationDesigner)),
 GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
     "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", _
     "ResponseCategoryDelete (Execute)")> _
Public NotInheritable Class ResponseCategoryDeleteOperation
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperation

    ''' <summary>
    ''' Created once per type and shared by all instances. RecordOperationId returns this same Guid
    ''' every time.
    ''' </summary>
    Private Shared _recordOperationId As New Guid("9AA1614A-85D7-47BE-9D67-0681AAC1B263")

    Protected Overrides Sub ExecuteRecordOperation(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider)
        
        ' It must be read through the current context; the string reaches the client call
        ' unchanged, including a null or empty value.
        Dim p_recordId As String = Me.RecordId.Get(context)
        
        Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.ResponseCategory.ResponseCategoryDelete.ExecuteOperation( _
            provider, _
            p_recordId _
        )
        
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Response Category: Delete"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This handles the deletion of a response category."
        End Get
    End Property

    Public Overrides ReadOnly Property RecordOperationId() As System.Guid
        Get
            Return _recordOperationId
        End Get
    End Property    

End Class
End Namespace
