' Toggles one response category's active status as a workflow activity. At execution the bound
' record ID is read from the context and passed, together with the provider, to
' ResponseCategoryToggleActive.ExecuteOperation. The other members return only fixed descriptive
' text and a fixed identifier.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.ResponseCategory
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
     "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", _
     "ResponseCategoryToggleActive (Execute)"),
 Designer(GetType(RecordOperationDesigner))> _
Public NotInheritable Class ResponseCategoryToggleActiveOperation
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperation

    ''' <summary>
    ''' Shared, so one Guid, made when the type is first used, serves every instance of this
    ''' activity.
    ''' </summary>
    Private Shared _recordOperationId As New Guid("008692fc-7771-4d25-85f1-ecee12171f88")

    Protected Overrides Sub ExecuteRecordOperation(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider)

        ' Each run reads its own bound value from the context it is given. No check on the string
        ' is made before the call.
        Dim p_recordId As String = Me.RecordId.Get(context)

        Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.ResponseCategory.ResponseCategoryToggleActive.ExecuteOperation( _
            provider, _
            p_recordId _
        )

    End Sub

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Response Category: Toggle Active"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This record operation is used to toggle the active status of a response category."
        End Get
    End Property

    Public Overrides ReadOnly Property RecordOperationId() As System.Guid
        Get
            Return _recordOperationId
        End Get
    End Property    

End Class
End Namespace
