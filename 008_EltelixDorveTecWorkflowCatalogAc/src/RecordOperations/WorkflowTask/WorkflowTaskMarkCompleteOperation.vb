' Runs a single Web API record operation as a workflow activity. At run time the RecordOperation
' base calls ExecuteRecordOperation with the activity context and a service provider. The method
' evaluates the inherited RecordId argument and forwards that ID, with the provider, to the
' WorkflowTaskMarkComplete client, returning nothing. The catalog name and description are fixed
' strings. The operation ID comes from a Shared field, so all instances of this activity report
' the same value.
#Region " Imports "

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient

#End Region

Namespace RecordOperations.WorkflowTask


    ''' <summary>
    ''' Used to delete the given Workflow Task
    ''' </summary>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "WorkflowTaskMarkComplete (Execute)")> _
  <System.ComponentModel.Designer(GetType(RecordOperationDesigner))> _
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class WorkflowTaskMarkCompleteOperation
        Inherits RecordOperation

#Region " Method Overrides "

        ''' <summary>
        ''' No result comes back from this method, and nothing here catches errors, so a failure in
        ''' the client call reaches whatever invoked it unchanged.
        ''' </summary>
        Protected Overrides Sub ExecuteRecordOperation(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider)
            Dim recordIdValue As String = Me.RecordId.Get(context)
            WebApiClient.RecordOperations.WorkflowTask.WorkflowTaskMarkComplete.ExecuteOperation(provider, recordIdValue)
        End Sub

#End Region

#Region " Properties "

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Workflow Task: Mark Complete"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Used to delete the given Workflow Task"
            End Get
        End Property


        Private Shared _recordOperationId As Guid

        Public Overrides ReadOnly Property RecordOperationId() As Guid
            Get
                Return _recordOperationId
            End Get
        End Property

#End Region

    End Class

End Namespace
