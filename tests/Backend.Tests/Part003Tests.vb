Imports Xunit
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient

''' <summary>
''' Part 003's typed clients through the stand-in web service: one job per test, each with another
''' constituent form or list of the part.
''' </summary>
Public Class Part003Tests

    ''' <summary>
    ''' Adds an individual, then loads, edits and reloads it through the edit form. Only FIRSTNAME
    ''' is changed, from Ann to Anna, so finding LASTNAME still Hartley on the reread shows that
    ''' Save keeps the fields it was not asked to change.
    ''' </summary>
    <Fact>
    Public Sub IndividualAddedIsReadChangedAndSavedThroughTheEditForm()
        Dim provider = StandInService.CreateProvider()
        Dim added = AddForms.Constituent.IndividualRecordAddDataForm.LoadData(provider)
        added.LASTNAME = "Hartley"
        added.FIRSTNAME = "Ann"
        Dim id As String = added.Save(provider)

        Dim edited = EditForms.Constituent.IndividualBiographicalEditForm3.LoadData(provider, id)
        Assert.Equal("Hartley", edited.LASTNAME)
        Assert.Equal("Ann", edited.FIRSTNAME)
        edited.FIRSTNAME = "Anna"
        edited.Save(provider)

        Dim reread = EditForms.Constituent.IndividualBiographicalEditForm3.LoadData(provider, id)
        Assert.Equal("Anna", reread.FIRSTNAME)
        Assert.Equal("Hartley", reread.LASTNAME)
    End Sub

    <Fact>
    Public Sub ViewFormLoadsItsRecordIncludingDates()
        ' STARTDATE is seeded as a Date and ENDDATE not at all. The view must therefore give a
        ' Date value for the first and Nothing for the second.
        Dim id As String = StandInService.SeedRecord(ViewForms.EmailAddress.EmailDataReviewNewViewForm.SpecId,
            "EMAILADDRESS", "ann@example.org", "ISPRIMARY", True, "STARTDATE", New Date(2026, 2, 1))

        Dim view = ViewForms.EmailAddress.EmailDataReviewNewViewForm.LoadData(StandInService.CreateProvider(), id)
        Assert.Equal("ann@example.org", view.EMAILADDRESS)
        Assert.True(view.ISPRIMARY)
        Assert.Equal(New Date(2026, 2, 1), view.STARTDATE.Value)
        Assert.Null(view.ENDDATE)
    End Sub

    <Fact>
    Public Sub DataListRowsOfAConstituentAreTyped()
        Dim organizationID As String = Guid.NewGuid().ToString()
        Dim relatedID = Guid.NewGuid()
        ' The first row belongs to organizationID and the second to another record, so GetRows for
        ' organizationID must return only the first. Its ISO start text must fill Start_date, and
        ' its empty end column must give an End_date with no value.
        StandInService.Store.AddDataListRow(DataLists.Constituent.RelationshipOrganizationToOrganizationList.SpecId, organizationID,
            relatedID.ToString(), Guid.NewGuid().ToString(), "Subsidiary", "Hartley Foods", "2020-05-01T00:00:00", "")
        StandInService.Store.AddDataListRow(DataLists.Constituent.RelationshipOrganizationToOrganizationList.SpecId, Guid.NewGuid().ToString(),
            Guid.NewGuid().ToString(), Guid.NewGuid().ToString(), "Parent", "Other Corp", "", "")

        Dim rows = DataLists.Constituent.RelationshipOrganizationToOrganizationList.GetRows(StandInService.CreateProvider(), organizationID, Nothing)
        Dim row = Assert.Single(rows)
        Assert.Equal(relatedID, row.ID)
        Assert.Equal("Hartley Foods", row.Name)
        Assert.Equal(New Date(2020, 5, 1), row.Start_date.Value)
        Assert.False(row.End_date.HasValue)
    End Sub

    <Fact>
    Public Sub ConstituentSearchReturnsTheIDsMatchingItsCriteria()
        Dim listID = SearchLists.Constituent.ConstituentSearch.SpecId
        ' The key name carries a fresh Guid so that no row other tests may add to this search list
        ' can match it. c-1's value contains the key name and c-2's does not, so only c-1 must be
        ' returned.
        Dim keyName As String = "Name" & Guid.NewGuid().ToString("N")
        StandInService.Store.AddSearchListField(listID, "ID", True)
        StandInService.Store.AddSearchListField(listID, "KEYNAME", False)
        StandInService.Store.AddSearchListRow(listID, "c-1", keyName & "-Hartley")
        StandInService.Store.AddSearchListRow(listID, "c-2", "Someone else")

        Dim filter As New SearchLists.Constituent.ConstituentSearchFilterData With {.KEYNAME = keyName}
        Dim ids = SearchLists.Constituent.ConstituentSearch.GetIDs(StandInService.CreateProvider(), filter)
        Assert.Equal(New String() {"c-1"}, ids)
    End Sub

    <Fact>
    Public Sub ConstituentDeleteRemovesItsRecord()
        ' The operation must be registered under ConstituentDelete's spec ID before
        ' ExecuteOperation runs. Here ExecuteOperation takes the record ID directly rather than a
        ' request object.
        StandInService.Store.RegisterRecordOperation(RecordOperations.Constituent.ConstituentDelete.SpecId, "Delete constituent {0}?", True)
        Dim id As String = StandInService.SeedRecord(Guid.NewGuid(), "KEYNAME", "Hartley")

        RecordOperations.Constituent.ConstituentDelete.ExecuteOperation(StandInService.CreateProvider(), id)
        Assert.Contains(StandInService.Store.RecordOperationLog,
            Function(c) c.RecordOperationID = RecordOperations.Constituent.ConstituentDelete.SpecId AndAlso c.RecordID = id)
        Assert.Null(StandInService.Store.GetRecord(id))
    End Sub

    <Fact>
    Public Sub CodeTableWrapperGetsTheIDOfAnAddedEntry()
        ' The entry is added under a table ID of the test's own through the 011 helper; the
        ' wrapper reaches the table by its database name.
        Dim tableID = Guid.NewGuid()
        StandInService.Store.RegisterCodeTable(tableID, CodeTables.Ethnicity.DBTableName)
        Dim provider = StandInService.CreateProvider()
        Dim description As String = "Ethnicity " & Guid.NewGuid().ToString("N")
        Dim entryID As Guid = Eltelix.DorveTec.WebAPI.CodeTableServices.Add(provider, tableID, description)

        ' Both GetId and GetList must see the entry that was added under the test's own table ID.
        Assert.Equal(entryID, CodeTables.Ethnicity.GetId(provider, description))
        Assert.Contains(CodeTables.Ethnicity.GetList(provider), Function(e) e.Description = description)
    End Sub

    <Fact>
    Public Sub CodeTableWrapperAddsRenamesAndDeletesAnEntry()
        ' The table is registered under the wrapper's own ID and database name before Add. After
        ' Update, GetDescription must read Seasonal, and after Delete the entry must no longer be
        ' listed.
        StandInService.Store.RegisterCodeTable(CodeTables.AddressType.CodeTableId, CodeTables.AddressType.DBTableName)
        Dim provider = StandInService.CreateProvider()
        Dim entryID As Guid = CodeTables.AddressType.Add(provider, "Holiday")

        CodeTables.AddressType.Update(provider, entryID, "Seasonal")
        Assert.Equal("Seasonal", CodeTables.AddressType.GetDescription(provider, entryID))
        CodeTables.AddressType.Delete(provider, entryID)
        Assert.DoesNotContain(CodeTables.AddressType.GetList(provider), Function(e) e.EntryID = entryID)
    End Sub

    <Fact>
    Public Sub DataListWithoutItsRecordIsRejectedBeforeAnyCall()
        ' An empty record ID must raise ArgumentException, and its ParamName must be recordID.
        Dim ex = Assert.Throws(Of ArgumentException)(
            Sub() DataLists.Organization.OrganizationMergerHistoryDataList.GetRows(StandInService.CreateProvider(), ""))
        Assert.Equal("recordID", ex.ParamName)
    End Sub

End Class
