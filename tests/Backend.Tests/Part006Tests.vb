Imports System.Activities
Imports Xunit
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.Platform.Catalog.Activities
Imports Client = Eltelix.DorveTec.Platform.Catalog.WebApiClient

''' <summary>
''' Part 006's platform activities run through WorkflowInvoker against the stand-in web service,
''' with the provider handed in as an extension as the workflow host does.
''' </summary>
Public Class Part006Tests

    <Fact>
    Public Sub ImportProcessAddFormLoadAssignAndSaveStoresTheRecord()
        ' Here StandInService.Run returns the whole output dictionary. Its Result is the add
        ' form's initial data.
        Dim loaded = StandInService.Run(New AddForms.ImportProcess.ImportProcessAddFormLoad())("Result")
        ' The loaded data is passed in through the FormData argument, and the values assigned are
        ' read back from the FormData output.
        Dim assigned = StandInService.Run(New AddForms.ImportProcess.ImportProcessAddFormAssignValues With {.NAME = "Gift import"},
                           New Dictionary(Of String, Object) From {{"FormData", loaded}})("FormData")
        ' The save needs a typed InArgument, so the object read back is cast to the client's form
        ' data type. Result is the new record's ID.
        Dim id = CStr(StandInService.Run(New AddForms.ImportProcess.ImportProcessAddFormSave With {
            .FormData = New InArgument(Of Client.AddForms.ImportProcess.ImportProcessAddFormData)(DirectCast(assigned, Client.AddForms.ImportProcess.ImportProcessAddFormData))})("Result"))
        ' Checks the stored field directly, not through a load activity.
        Assert.Equal("Gift import", StandInService.Stored(id, "NAME"))
    End Sub

    <Fact>
    Public Sub FunctionalAreaEditFormLoadThenSaveStoresTheChange()
        ' SeedRecord takes the spec ID followed by field name and value pairs (two pairs are given
        ' for the view form below) and returns the new record's ID.
        Dim id = StandInService.SeedRecord(Client.EditForms.FunctionalArea.FunctionalAreaEditForm.SpecId, "FUNCTIONALAREASPECXML", "<FunctionalAreaSpec Name=""Gifts"" />")

        Dim data = DirectCast(StandInService.Run(New EditForms.FunctionalArea.FunctionalAreaEditFormLoad With {.RecordId = id})("Result"),
                              Client.EditForms.FunctionalArea.FunctionalAreaEditFormData)
        Assert.Equal("<FunctionalAreaSpec Name=""Gifts"" />", data.FUNCTIONALAREASPECXML)
        ' The loaded object is edited in place and then handed back to the save, so the save sends
        ' the loaded values with this one change.
        data.FUNCTIONALAREASPECXML = "<FunctionalAreaSpec Name=""Events"" />"
        Dim savedID = StandInService.Run(New EditForms.FunctionalArea.FunctionalAreaEditFormSave With {
            .FormData = New InArgument(Of Client.EditForms.FunctionalArea.FunctionalAreaEditFormData)(data)})("Result")
        ' Saving an edit form returns the ID of the record that was edited.
        Assert.Equal(id, savedID)
        Assert.Equal("<FunctionalAreaSpec Name=""Events"" />", StandInService.Stored(id, "FUNCTIONALAREASPECXML"))
    End Sub

    <Fact>
    Public Sub ExportProcessViewFormLoadReturnsTheRecord()
        Dim id = StandInService.SeedRecord(Client.ViewForms.ExportProcess.ExportProcessViewForm.SpecId, "NAME", "Monthly export", "QUERYNAME", "Donors")

        Dim view = DirectCast(StandInService.Run(New ViewForms.ExportProcess.ExportProcessViewFormLoad With {.RecordId = id})("Result"),
                              Client.ViewForms.ExportProcess.ExportProcessViewFormData)
        Assert.Equal("Monthly export", view.NAME)
        Assert.Equal("Donors", view.QUERYNAME)
    End Sub

    <Fact>
    Public Sub NewDashboardsListLoadReturnsTypedRows()
        Dim dashboardID = Guid.NewGuid()
        ' Values follow the column order with the ID first. The date text and the trailing 1 have
        ' to come back typed as DATEADDED and INSTALLED.
        StandInService.Store.AddDataListRow(Client.DataLists.TopLevel.NewDashboardsList.SpecId, Nothing,
            dashboardID.ToString(), "Giving", "Gifts by month", "Finance", "Constituent", "2026-04-01T00:00:00", "1")

        Dim rows = DirectCast(StandInService.Run(New DataLists.TopLevel.NewDashboardsListLoad())("Result"), Client.DataLists.TopLevel.NewDashboardsListRow())
        ' Other tests may add rows to the same list in the shared store, so only the row with this
        ' run's ID is selected, and it must be unique.
        Dim row = Assert.Single(rows, Function(r) r.ID = dashboardID)
        Assert.Equal("Giving", row.NAME)
        ' DATEADDED is nullable, so .Value reads the parsed date, which must be midnight on the
        ' seeded day.
        Assert.Equal(New Date(2026, 4, 1), row.DATEADDED.Value)
        Assert.True(row.INSTALLED)
    End Sub

    <Fact>
    Public Sub SiteSearchLoadReturnsTheIDsMatchingItsArguments()
        Dim listID = Client.SearchLists.Site.SiteSearch.SpecId
        Dim northID = Guid.NewGuid().ToString()
        StandInService.Store.AddSearchListField(listID, "ID", True)
        StandInService.Store.AddSearchListField(listID, "NAME", False)
        ' Putting northID into the name keeps the match unique across runs. The search below uses
        ' lower case, so the match ignores case.
        StandInService.Store.AddSearchListRow(listID, northID, "North campus " & northID)
        StandInService.Store.AddSearchListRow(listID, Guid.NewGuid().ToString(), "South campus")

        Dim ids = DirectCast(StandInService.Run(New SearchLists.Site.SiteSearchLoad With {.NAME = "north campus " & northID})("Result"), String())
        ' Only the North row's ID comes back; the South row must be filtered out.
        Assert.Equal(New String() {northID}, ids)
    End Sub

    <Fact>
    Public Sub ExportProcessDeleteOperationRemovesTheRecord()
        Dim operationID = Client.RecordOperations.ExportProcess.ExportProcessDelete.SpecId
        ' The operation is registered in the store before it runs, with a prompt text and a flag.
        StandInService.Store.RegisterRecordOperation(operationID, "Delete export {0}?", True)
        Dim id = StandInService.SeedRecord(Client.ViewForms.ExportProcess.ExportProcessViewForm.SpecId, "NAME", "Old export")

        StandInService.Run(New RecordOperations.ExportProcess.ExportProcessDeleteOperation With {.RecordId = id})
        ' The log entry shows the operation was called with this operation ID and record. The null
        ' record shows the record was removed.
        Assert.Contains(StandInService.Store.RecordOperationLog, Function(c) c.RecordOperationID = operationID AndAlso c.RecordID = id)
        Assert.Null(StandInService.Store.GetRecord(id))
    End Sub

    <Fact>
    Public Sub TagGetIdFindsTheEntryOfItsTable()
        Dim outputs = StandInService.Run(New CodeTables.TagGetId With {.CodeTableEntryDescription = "Donor"})
        ' The expected ID is the entry the service already holds for Donor in TagGetId's table.
        Assert.Equal(New Guid("46d0daa5-2fac-4d65-a0a9-c1d9fde0c36f"), outputs("Result"))
        ' False shows the entry was found rather than added.
        Assert.False(CBool(outputs("CodeTableEntryAdded")))
    End Sub

End Class
