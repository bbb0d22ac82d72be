' Marks one title code configuration active by running it as a workflow activity. At execution it
' reads the bound record ID and hands it, with the provider, to
' TitleCodeConfigurationMarkActive.ExecuteOperation. The other members return only fixed text and
' a fixed identifier that describe the activity.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.TitleCodeConfiguration
<Designer(GetType(RecordOperationDesigner)),
 GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
     "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", _
     "TitleCodeConfigurationMarkActive (Execute)")> _
Public NotInheritable Class TitleCodeConfigurationMarkActiveOperation
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperation

    ''' <summary>
    ''' Shared, so the Guid is created once and every instance reports the same one.
    ''' </summary>
    Private Shared _recordOperationId As New Guid("15163393-0634-4ad5-9691-9604fea74791")

    Protected Overrides Sub ExecuteRecordOperation(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider)

        ' The argument is evaluated against the current context. Its string is passed straight on,
        ' with no null or empty check.
        Dim p_recordId As String = Me.RecordId.Get(context)

        Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.TitleCodeConfiguration.TitleCodeConfigurationMarkActive.ExecuteOperation( _
            provider, _
            p_recordId _
        )

    End Sub

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Title Code Configuration: Mark Active"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Used to mark title code active."
        End Get
    End Property

    Public Overrides ReadOnly Property RecordOperationId() As System.Guid
        Get
            Return _recordOperationId
        End Get
    End Property
    
End Class
End Namespace
