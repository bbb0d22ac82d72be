Imports System.Activities
Imports Eltelix.DorveTec.Workflow.Service

''' <summary>
''' <para>
''' Returns xml representing the start input data form item for this workflow instance.  
''' </para>
''' Or the start input data form item associated with the given workflow instance record identifier.
''' </summary>
Public NotInheritable Class GetStartInputDataFormItemXml
    Inherits CodeActivity(Of String)

    ''' <summary>
    ''' Optional. The unique identifier used to identify a specific inheriting workflow instance record.
    ''' </summary>
    <RequiredArgument()>
    Public Property WorkflowInstanceRecordId As InArgument(Of Guid)

    ''' <summary>
    ''' Returns xml representing the start input data form item for this workflow instance.  
    ''' Or the start input data form item associated with the given workflow instance record identifier.
    ''' </summary>
    ''' <param name="context">The runtime code activity context.</param>
    ''' <returns>
    ''' Returns xml representing the start input data form item for this workflow instance, or that of the <see cref="WorkflowInstanceRecordId"/>, if any.
    ''' </returns>
    Protected Overrides Function Execute(context As System.Activities.CodeActivityContext) As String
        Dim recordId = Me.WorkflowInstanceRecordId.Get(context)
        ' The argument is required, so it must be bound. Binding it to Guid.Empty means "use
        ' the start form of the current instance".
        If recordId = Guid.Empty Then
            Return ServiceUtility.GetStartInputDataFormItemXml(context)
        End If
        ' Any other id selects the start form of that specific instance record instead of the
        ' current one.
        Return ServiceUtility.GetStartInputDataFormItemXml(context, recordId)

    End Function

End Class
