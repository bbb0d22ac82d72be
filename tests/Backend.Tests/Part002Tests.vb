Imports System.Activities
Imports Xunit
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.Constituent.Catalog.Activities
Imports Client = Eltelix.DorveTec.Constituent.Catalog.WebApiClient

''' <summary>
''' Part 002's constituent activities run through WorkflowInvoker against the stand-in web service,
''' with the provider handed in as an extension as the workflow host does.
''' </summary>
Public Class Part002Tests

    ''' <summary>
    ''' Runs the add form's three activities in sequence. Load gives the form data as Result;
    ''' AssignValues takes that data as its FormData input and hands it back changed under FormData;
    ''' Save takes the data as a typed InArgument and returns the new record ID as Result.
    ''' </summary>
    <Fact>
    Public Sub IndividualAddedByLoadAssignAndSaveIsChangedByTheEditForm()
        Dim loaded = StandInService.Run(New AddForms.Constituent.IndividualRecordAddDataFormLoad())("Result")
        Dim assigned = StandInService.Run(New AddForms.Constituent.IndividualRecordAddDataFormAssignValues With {.LASTNAME = "Hartley", .FIRSTNAME = "Ann"},
                           New Dictionary(Of String, Object) From {{"FormData", loaded}})("FormData")
        ' Run's outputs are typed as Object, so the assigned data is cast to the client's data
        ' type before it is wrapped in an InArgument.
        Dim id = CStr(StandInService.Run(New AddForms.Constituent.IndividualRecordAddDataFormSave With {
            .FormData = New InArgument(Of Client.AddForms.Constituent.IndividualRecordAddDataFormData)(DirectCast(assigned, Client.AddForms.Constituent.IndividualRecordAddDataFormData))})("Result"))
        Assert.Equal("Hartley", StandInService.Stored(id, "LASTNAME"))

        ' An unbound argument (LASTNAME) keeps the loaded value; a bound one overwrites it.
        StandInService.Run(New EditForms.Constituent.IndividualBiographicalEditForm3 With {.RecordId = id, .FIRSTNAME = "Anna"})
        Assert.Equal("Anna", StandInService.Stored(id, "FIRSTNAME"))
        Assert.Equal("Hartley", StandInService.Stored(id, "LASTNAME"))
    End Sub

    <Fact>
    Public Sub ViewFormLoadReturnsTheRecord()
        Dim id = StandInService.SeedRecord(Client.ViewForms.EmailAddress.EmailDataReviewNewViewForm.SpecId, "EMAILADDRESS", "ann@example.org", "ISPRIMARY", True)

        ' Result comes back as Object and is cast to the client's view form data type before its
        ' fields are checked.
        Dim view = DirectCast(StandInService.Run(New ViewForms.EmailAddress.EmailDataReviewNewViewFormLoad With {.RecordId = id})("Result"),
                              Client.ViewForms.EmailAddress.EmailDataReviewNewViewFormData)
        Assert.Equal("ann@example.org", view.EMAILADDRESS)
        Assert.True(view.ISPRIMARY)
    End Sub

    <Fact>
    Public Sub DataListLoadReturnsTypedRowsOfItsContextRecord()
        Dim listID = Client.DataLists.Constituent.RelationshipOrganizationToOrganizationList.SpecId
        Dim organizationID As String = Guid.NewGuid().ToString()
        Dim relatedID = Guid.NewGuid()
        ' Two rows are added, but only the first belongs to organizationID. The load activity must
        ' return the rows of its ContextRecordId alone, so exactly one row comes back, carrying
        ' the related ID and the name from the seeded columns.
        StandInService.Store.AddDataListRow(listID, organizationID, relatedID.ToString(), Guid.NewGuid().ToString(), "Subsidiary", "Hartley Foods", "2020-05-01T00:00:00", "")
        StandInService.Store.AddDataListRow(listID, Guid.NewGuid().ToString(), Guid.NewGuid().ToString(), Guid.NewGuid().ToString(), "Parent", "Other Corp", "", "")

        Dim rows = DirectCast(StandInService.Run(New DataLists.Constituent.RelationshipOrganizationToOrganizationListLoad With {.ContextRecordId = organizationID})("Result"),
                              Client.DataLists.Constituent.RelationshipOrganizationToOrganizationListRow())
        Dim row = Assert.Single(rows)
        Assert.Equal(relatedID, row.ID)
        Assert.Equal("Hartley Foods", row.Name)
    End Sub

    <Fact>
    Public Sub ConstituentDeleteOperationRemovesTheRecord()
        Dim operationID = Client.RecordOperations.Constituent.ConstituentDelete.SpecId
        ' The operation is registered under ConstituentDelete's own spec ID, which is the ID its
        ' activity performs. The test then checks the call log and that the record is gone.
        StandInService.Store.RegisterRecordOperation(operationID, "Delete constituent {0}?", True)
        Dim id = StandInService.SeedRecord(Guid.NewGuid(), "KEYNAME", "Hartley")

        StandInService.Run(New RecordOperations.Constituent.ConstituentDeleteOperation With {.RecordId = id})
        Assert.Contains(StandInService.Store.RecordOperationLog, Function(c) c.RecordOperationID = operationID AndAlso c.RecordID = id)
        Assert.Null(StandInService.Store.GetRecord(id))
    End Sub

    <Fact>
    Public Sub CodeTableGetIdFindsAnEntryAddedToItsTable()
        Dim activity As New CodeTables.EmailAddressTypeGetId()
        ' The code table is registered under the activity's own ID and database name. The entry is
        ' then added through the generic CodeTableServices, and the GetId activity must find the
        ' entry's ID from the description given as its input.
        StandInService.Store.RegisterCodeTable(activity.CodeTableId, activity.CodeTableDbTableName)
        Dim description As String = "Email type " & Guid.NewGuid().ToString("N")
        Dim entryID = CodeTableServices.Add(StandInService.CreateProvider(), activity.CodeTableId, description)

        activity.CodeTableEntryDescription = description
        Assert.Equal(entryID, StandInService.Run(activity)("Result"))
    End Sub

    <Fact>
    Public Sub EditFormLoadOfAMissingRecordRaisesTheServiceFault()
        ' A fresh Guid names no stored record, so the load activity must let the service fault
        ' through as DorveTecWebServiceException with the error code RecordNotFound.
        Dim ex = Assert.Throws(Of DorveTecWebServiceException)(
            Sub() StandInService.Run(New EditForms.Constituent.IndividualBiographicalEditForm3Load With {.RecordId = Guid.NewGuid().ToString()}))
        Assert.Equal(ServiceProxy.DataFormErrorCode.RecordNotFound, ex.DataFormErrorInfo.ErrorCode)
    End Sub

End Class
