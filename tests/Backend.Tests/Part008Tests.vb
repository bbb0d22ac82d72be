Imports System.Activities
Imports System.Activities.Statements
Imports Xunit
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.Catalog.Activities
Imports Client = Eltelix.DorveTec.Workflow.Catalog.WebApiClient

''' <summary>
''' Part 008's workflow-catalog activities run through WorkflowInvoker against the stand-in web
''' service, with the provider handed in as an extension as the workflow host does.
''' </summary>
Public Class Part008Tests

    ''' <summary>
    ''' value stays at its default (Guid.Empty) when the field is absent or cannot be assigned.
    ''' </summary>
    Private Shared Function StoredGuid(ByVal recordID As String, ByVal field As String) As Guid
        Dim value As Guid
        StandInService.Store.GetRecord(recordID).TryGetValueForPropertyAssignment(field, value)
        Return value
    End Function

    <Fact>
    Public Sub TriggerIsAddedByLoadAssignSaveThenEdited()
        Dim workflowID As Guid = Guid.NewGuid(), formInstanceID As Guid = Guid.NewGuid(), otherWorkflowID As Guid = Guid.NewGuid()
        ' The variables carry data between the steps: the load's result becomes FormData for the
        ' assign and the save, and savedID receives the new record ID.
        Dim fd As New Variable(Of Client.AddForms.DataFormWorkflowTrigger.DataFormWorkflowTriggerAddFormData)
        Dim savedID As New Variable(Of String)
        Dim flow As New Sequence()
        flow.Activities.Add(New AddForms.DataFormWorkflowTrigger.DataFormWorkflowTriggerAddFormLoad With {.Result = fd})
        ' The nullable Guid arguments match the form's Guid? fields. Only the two IDs are assigned
        ' here.
        flow.Activities.Add(New AddForms.DataFormWorkflowTrigger.DataFormWorkflowTriggerAddFormAssignValues With {
            .FormData = fd, .WORKFLOWID = New InArgument(Of Guid?)(workflowID), .TRIGGERFORMINSTANCEID = New InArgument(Of Guid?)(formInstanceID)})
        flow.Activities.Add(New AddForms.DataFormWorkflowTrigger.DataFormWorkflowTriggerAddFormSave With {.FormData = fd, .Result = savedID})
        ' The whole Sequence runs in one invocation, so the three activities share the variables
        ' above.
        StandInService.Run(flow)
        Dim recordID As String = savedID.Get(Nothing)
        Assert.Equal(workflowID, StoredGuid(recordID, "WORKFLOWID"))

        ' The edit binds only WORKFLOWID: the loaded TRIGGERFORMINSTANCEID is saved back unchanged.
        StandInService.Run(New EditForms.DataFormWorkflowTrigger.DataFormWorkflowTriggerEditDataForm With {
            .RecordId = New InArgument(Of String)(recordID), .WORKFLOWID = New InArgument(Of Guid?)(otherWorkflowID)})
        ' Only WORKFLOWID changes after the edit.
        Assert.Equal(otherWorkflowID, StoredGuid(recordID, "WORKFLOWID"))
        ' The field not bound by the edit keeps the value saved by the add.
        Assert.Equal(formInstanceID, StoredGuid(recordID, "TRIGGERFORMINSTANCEID"))
    End Sub

    <Fact>
    Public Sub InboxAssignmentIsSavedAndLoadedBack()
        Dim inboxID As String = Guid.NewGuid().ToString(), roleID As Guid = Guid.NewGuid()
        ' The inbox ID serves as the context record. The returned form data carries the new
        ' RecordID that the load below uses.
        Dim added = DirectCast(StandInService.Run(New AddForms.WorkflowInboxAssignment.WorkflowInboxAssignmentAddForm With {
            .ContextRecordId = New InArgument(Of String)(inboxID), .SYSTEMROLEID = New InArgument(Of Guid?)(roleID),
            .ASSIGNMENTTYPECODE = New InArgument(Of Client.AddForms.WorkflowInboxAssignment.WorkflowInboxAssignmentAddFormData.ASSIGNMENTTYPECODEVALUES)(
                Client.AddForms.WorkflowInboxAssignment.WorkflowInboxAssignmentAddFormData.ASSIGNMENTTYPECODEVALUES.SystemRole)})("Result"),
            Client.AddForms.WorkflowInboxAssignment.WorkflowInboxAssignmentAddFormData)

        Dim loaded = DirectCast(StandInService.Run(New EditForms.WorkflowInboxAssignment.WorkflowInboxAssignmentEditFormLoad With {
            .RecordId = New InArgument(Of String)(added.RecordID)})("Result"), Client.EditForms.WorkflowInboxAssignment.WorkflowInboxAssignmentEditFormData)
        ' The assignment type read back must be the SystemRole value set on the add form.
        Assert.Equal(Client.EditForms.WorkflowInboxAssignment.WorkflowInboxAssignmentEditFormData.ASSIGNMENTTYPECODEVALUES.SystemRole, loaded.ASSIGNMENTTYPECODE)
        Assert.Equal(roleID, loaded.SYSTEMROLEID)
        ' APPUSERID was never set, so it loads as Nothing.
        Assert.Null(loaded.APPUSERID)
    End Sub

    <Fact>
    Public Sub WorkflowLogListLoadsTheRowsOfItsInstance()
        Dim instanceID As String = Guid.NewGuid().ToString(), rowID As Guid = Guid.NewGuid()
        Dim listID As Guid = Client.DataLists.WorkflowInstanceInfo.WorkflowLogList.SpecId
        ' Only the first row belongs to instanceID; the second row is under another instance and
        ' must not be returned.
        StandInService.Store.AddDataListRow(listID, instanceID, rowID.ToString(), "Started")
        StandInService.Store.AddDataListRow(listID, Guid.NewGuid().ToString(), Guid.NewGuid().ToString(), "Other instance")

        Dim rows = DirectCast(StandInService.Run(New DataLists.WorkflowInstanceInfo.WorkflowLogListLoad With {
            .ContextRecordId = New InArgument(Of String)(instanceID),
            .FilterData = New InArgument(Of Client.DataLists.WorkflowInstanceInfo.WorkflowLogListFilterData)(
                New Client.DataLists.WorkflowInstanceInfo.WorkflowLogListFilterData With {.STARTDATE = DateTimeOffset.Now.AddDays(-1)})})("Result"),
            Client.DataLists.WorkflowInstanceInfo.WorkflowLogListRow())
        ' Exactly one row, with the seeded ID, comes back for this instance.
        Assert.Equal({rowID}, rows.Select(Function(r) r.ID).ToArray())
    End Sub

    <Fact>
    Public Sub WorkflowTaskSearchReturnsTheMatchingTaskIDs()
        Dim searchID As Guid = Client.SearchLists.WorkflowTask.WorkflowTaskSearch.SpecId
        Dim wanted As String = Guid.NewGuid().ToString()
        StandInService.Store.AddSearchListField(searchID, "ID", True)
        StandInService.Store.AddSearchListField(searchID, "LOOKUPID", False)
        StandInService.Store.AddSearchListRow(searchID, wanted, "T-1001")
        StandInService.Store.AddSearchListRow(searchID, Guid.NewGuid().ToString(), "T-2002")

        ' T-1 matches T-1001 but not T-2002, so only the wanted ID is returned.
        Dim ids = DirectCast(StandInService.Run(New SearchLists.WorkflowTask.WorkflowTaskSearchLoad With {.LOOKUPID = New InArgument(Of String)("T-1")})("Result"), String())
        Assert.Equal({wanted}, ids)
    End Sub

    <Fact>
    Public Sub MarkCompletePerformsTheTaskOperation()
        Dim taskID As String = Guid.NewGuid().ToString()
        ' The record ID is new and nothing was seeded for it. The test checks only that the
        ' operation call reached the service, through the log.
        StandInService.Run(New RecordOperations.WorkflowTask.WorkflowTaskMarkCompleteOperation With {.RecordId = New InArgument(Of String)(taskID)})
        Assert.Contains(StandInService.Store.RecordOperationLog,
                        Function(c) c.RecordID = taskID AndAlso c.RecordOperationID = Client.RecordOperations.WorkflowTask.WorkflowTaskMarkComplete.SpecId)
    End Sub

End Class
