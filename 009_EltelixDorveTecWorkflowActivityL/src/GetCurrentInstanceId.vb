Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities

''' <summary>
''' <para>
''' Returns the unique identifier used to identify the current workflow instance record.
''' </para>
''' <para>
''' The unique identifier used to identify a specific inheriting workflow instance record.
''' </para>
''' </summary>
<Designer(GetType(GetCurrentInstanceIdDesigner)),
 ActivityToolboxInfo(GetType(GetCurrentInstanceId), "Eltelix.DorveTec.Workflow.ActivityLibrary.GetCurrentInstanceIdToolbox.png")>
Public NotInheritable Class GetCurrentInstanceId
    Inherits CodeActivity(Of Guid)

    ''' <summary>
    ''' <para>
    ''' Returns the unique identifier used to identify the current workflow instance record.
    ''' </para>
    ''' <para>
    ''' The unique identifier used to identify a specific inheriting workflow instance record.
    ''' </para>
    ''' </summary>
    ''' <param name="context">The runtime code activity context.</param>
    ''' <returns>
    ''' Returns the unique identifier used to identify the current workflow instance record.
    ''' </returns>
    Protected Overrides Function Execute(context As System.Activities.CodeActivityContext) As Guid
        ' Returns the runtime's workflow instance id with no lookup. The instance record id
        ' and the runtime instance id are therefore the same value.
        Return context.WorkflowInstanceId
    End Function

End Class
