' Provides three workflow activities that delete, disable or enable a data form workflow trigger.
' Each reads the record id from the RecordId argument it inherits from RecordOperation. It hands
' that id, with the given web service provider, to the matching operation in the web API client.
' The classes differ only in the client operation they call, their catalog text and the toolbox
' label in their attribute, and they share no state with one another.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.RecordOperations.DataFormWorkflowTrigger
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities

Namespace RecordOperations.DataFormWorkflowTrigger

''' <summary>
''' Attributes give the toolbox image and label and attach RecordOperationDesigner.
''' </summary>
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "DataFormWorkflowTriggerDelete (Execute)"), Designer(GetType(RecordOperationDesigner)), GeneratedCode("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class DataFormWorkflowTriggerDeleteOperation

    Inherits RecordOperation

    ''' <summary>
    ''' Evaluates RecordId in the current activity context and passes the string on as it comes,
    ''' with no check on its content. The delete itself happens entirely inside the client call.
    ''' </summary>
    Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
        Dim recordIdValue As String = Me.RecordId.Get(context)

        DataFormWorkflowTriggerDelete.ExecuteOperation(provider, recordIdValue)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Data Form Workflow Trigger: Delete"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Deletes the specified data form workflow trigger"
        End Get
    End Property
    ''' <summary>
    ''' Shared, so one value backs RecordOperationId for every instance of this class. The getter
    ''' returns it directly.
    ''' </summary>
    Private Shared _recordOperationId As Guid
    Public Overrides ReadOnly Property RecordOperationId As Guid
        Get
            Return _recordOperationId
        End Get
    End Property

End Class

''' <summary>
''' Same shape as the delete activity, with only the client call and catalog text changed.
''' </summary>
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "DataFormWorkflowTriggerDisable (Execute)"), Designer(GetType(RecordOperationDesigner)), GeneratedCode("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class DataFormWorkflowTriggerDisableOperation

    Inherits RecordOperation

    ''' <summary>
    ''' Disabling is delegated wholly to DataFormWorkflowTriggerDisable. The activity holds no
    ''' record of the trigger's prior state.
    ''' </summary>
    Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
        Dim recordIdValue As String = Me.RecordId.Get(context)

        DataFormWorkflowTriggerDisable.ExecuteOperation(provider, recordIdValue)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Data Form Workflow Trigger: Disable"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Disables the given data form workflow trigger"
        End Get
    End Property
    ''' <summary>
    ''' A Shared field belongs to its declaring class, so this value is separate from the delete and
    ''' enable classes' fields of the same name.
    ''' </summary>
    Private Shared _recordOperationId As Guid
    Public Overrides ReadOnly Property RecordOperationId As Guid
        Get
            Return _recordOperationId
        End Get
    End Property

End Class

<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "DataFormWorkflowTriggerEnable (Execute)"), Designer(GetType(RecordOperationDesigner)), GeneratedCode("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class DataFormWorkflowTriggerEnableOperation

    Inherits RecordOperation

    ''' <summary>
    ''' Mirrors the disable activity, calling DataFormWorkflowTriggerEnable with the same evaluated
    ''' record id.
    ''' </summary>
    Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
        Dim recordIdValue As String = Me.RecordId.Get(context)

        DataFormWorkflowTriggerEnable.ExecuteOperation(provider, recordIdValue)
    End Sub

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Data Form Workflow Trigger: Enable"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Enables the given data form workflow trigger"
        End Get
    End Property
    Private Shared _recordOperationId As Guid
    Public Overrides ReadOnly Property RecordOperationId As Guid
        Get
            Return _recordOperationId
        End Get
    End Property

End Class

End Namespace
