Imports Xunit
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient

''' <summary>
''' Part 001's typed clients through the stand-in web service: one job per test, each with another
''' form or list of the part.
''' </summary>
Public Class Part001Tests

    ''' <summary>
    ''' Saves a new functional area through the add form and reads it back through the edit form.
    ''' The ID string that Save returns is the only link between the two forms, so the test checks
    ''' that the spec XML survives the round trip and that the edit form reports the same RecordID.
    ''' </summary>
    <Fact>
    Public Sub AddFormDataSavedLoadsBackThroughTheEditForm()
        Dim provider = StandInService.CreateProvider()
        Dim added = AddForms.FunctionalArea.FunctionalAreaAddForm.LoadData(provider)
        added.FUNCTIONALAREASPECXML = "<FunctionalAreaSpec Name=""Gifts"" />"
        Dim id As String = added.Save(provider)

        Dim edited = EditForms.FunctionalArea.FunctionalAreaEditForm.LoadData(provider, id)
        Assert.Equal("<FunctionalAreaSpec Name=""Gifts"" />", edited.FUNCTIONALAREASPECXML)
        Assert.Equal(id, edited.RecordID)
    End Sub

    <Fact>
    Public Sub EditFormSavesItsDefaultFlag()
        ' SeedRecord takes the spec ID followed by field names and values in pairs. DEFAULT is
        ' seeded as False, so the later check for True passes only if Save wrote the changed flag.
        Dim id As String = StandInService.SeedRecord(EditForms.Country.CountryEditForm4.SpecId, "DESCRIPTION", "Norway", "DEFAULT", False)
        Dim provider = StandInService.CreateProvider()
        Dim country = EditForms.Country.CountryEditForm4.LoadData(provider, id)
        country.DEFAULT = True
        country.Save(provider)

        Dim saved As Boolean
        ' The saved flag is read from the store itself rather than through the form, so a form
        ' that only cached the value would fail here. TryGetValueForPropertyAssignment must
        ' succeed before its output value means anything.
        Assert.True(StandInService.Store.GetRecord(id).TryGetValueForPropertyAssignment("DEFAULT", saved))
        Assert.True(saved)
    End Sub

    <Fact>
    Public Sub EditFormWithSpecFileSavesAndLoadsBack()
        ' STARTSEQUENCE goes from 1 to 500. NAME is never touched on the form, so reading back
        ' Yearly shows that Save kept the fields it was not asked to change.
        Dim id As String = StandInService.SeedRecord(EditForms.BatchNumberingScheme.BatchNumberingSchemeEditForm.SpecId, "NAME", "Yearly", "STARTSEQUENCE", 1)
        Dim provider = StandInService.CreateProvider()
        Dim scheme = EditForms.BatchNumberingScheme.BatchNumberingSchemeEditForm.LoadData(provider, id)
        scheme.STARTSEQUENCE = 500
        scheme.Save(provider)

        ' A second LoadData builds a fresh instance, so the checks see what was stored and not the
        ' object that was edited.
        Dim saved = EditForms.BatchNumberingScheme.BatchNumberingSchemeEditForm.LoadData(provider, id)
        Assert.Equal("Yearly", saved.NAME)
        Assert.Equal(500, saved.STARTSEQUENCE)
    End Sub

    <Fact>
    Public Sub ViewFormLoadsItsRecord()
        ' AUTHOR is not seeded, so the view form must give Nothing for it. INSTALLED is seeded as
        ' a Boolean True and must come back as True.
        Dim id As String = StandInService.SeedRecord(ViewForms.KPI.KPIViewForm.SpecId, "DESCRIPTION", "Retention rate", "INSTALLED", True)

        Dim kpi = ViewForms.KPI.KPIViewForm.LoadData(StandInService.CreateProvider(), id)
        Assert.Equal("Retention rate", kpi.DESCRIPTION)
        Assert.True(kpi.INSTALLED)
        Assert.Null(kpi.AUTHOR)
    End Sub

    <Fact>
    Public Sub DataListRowsAreReadIntoTheTypedRow()
        Dim reportID = Guid.NewGuid()
        ' Nothing is passed as the context record of this top-level list, and the strings are the
        ' row's columns in order. The typed row must turn the ID text into a Guid, the ISO text
        ' into the Date 2026-03-01 and "1" into INSTALLED = True.
        StandInService.Store.AddDataListRow(DataLists.TopLevel.NewReportsList.SpecId, Nothing,
            reportID.ToString(), "Gift summary", "Gifts by month", "Finance", "Gift", "2026-03-01T00:00:00", "1")

        Dim rows = DataLists.TopLevel.NewReportsList.GetRows(StandInService.CreateProvider(), New DataLists.TopLevel.NewReportsListFilterData())
        ' Single with a predicate picks this test's row by its fresh Guid, so other rows that the
        ' list may hold do not break the check.
        Dim row = Assert.Single(rows, Function(r) r.ID = reportID)
        Assert.Equal("Gift", row.RECORDTYPE)
        Assert.Equal(New Date(2026, 3, 1), row.DATEADDED.Value)
        Assert.True(row.INSTALLED)
    End Sub

    <Fact>
    Public Sub SearchListReturnsTheIDsMatchingItsCriteria()
        ' The search list's fields are declared before its rows: ID is added with True and NAME
        ' with False. The NAME filter "import" matches "Payment import" but not "Receipt export",
        ' so only bp-1 must come back.
        Dim listID = SearchLists.BusinessProcess.BusinessProcessSearch.SpecId
        StandInService.Store.AddSearchListField(listID, "ID", True)
        StandInService.Store.AddSearchListField(listID, "NAME", False)
        StandInService.Store.AddSearchListRow(listID, "bp-1", "Payment import")
        StandInService.Store.AddSearchListRow(listID, "bp-2", "Receipt export")

        Dim filter As New SearchLists.BusinessProcess.BusinessProcessSearchFilterData With {.NAME = "import"}
        Dim ids = SearchLists.BusinessProcess.BusinessProcessSearch.GetIDs(StandInService.CreateProvider(), filter)
        Assert.Equal(New String() {"bp-1"}, ids)
    End Sub

    <Fact>
    Public Sub RecordOperationIsPerformedOnItsRecord()
        Dim operationID = Guid.NewGuid()
        ' The operation is registered with its confirmation text before it can be performed. The
        ' page is seeded under a random spec ID because only its record ID matters to the
        ' operation.
        StandInService.Store.RegisterRecordOperation(operationID, "Delete page {0}?", True)
        Dim pageID As String = StandInService.SeedRecord(Guid.NewGuid(), "NAME", "Old page")
        Dim provider = StandInService.CreateProvider()
        ' The request is built by the generic RecordOpServices from the registered operation ID,
        ' and PageDelete then performs it. The test checks that the call was logged for this
        ' operation and record, and that the record is gone from the store.
        Dim request = RecordOpServices.CreateRecordOperationPerformRequest(provider, operationID)
        request.ID = pageID

        RecordOperations.Page.PageDelete.ExecuteOperation(provider, request)
        Assert.Contains(StandInService.Store.RecordOperationLog, Function(c) c.RecordOperationID = operationID AndAlso c.RecordID = pageID)
        Assert.Null(StandInService.Store.GetRecord(pageID))
    End Sub

    <Fact>
    Public Sub CodeTableWrapperListsItsEntries()
        Dim provider = StandInService.CreateProvider()
        ' A fresh Guid suffix keeps this description apart from entries that other tests add to
        ' the same code table. GetId must then map it back to the ID that Add returned.
        Dim description As String = "Category " & Guid.NewGuid().ToString("N")
        Dim entryID As Guid = CodeTables.QueryCategory.Add(provider, description)

        Dim entries = CodeTables.QueryCategory.GetList(provider)
        Assert.Contains(entries, Function(e) e.Description = description)
        Assert.Equal(entryID, CodeTables.QueryCategory.GetId(provider, description))
    End Sub

    <Fact>
    Public Sub DataListRowWithTooFewColumnsIsRejected()
        ' The row has only three columns, but QueryList needs at least 25, so GetRows must throw.
        ' The exception carries the expected count 25, the actual count 3 and the list's spec ID.
        StandInService.Store.AddDataListRow(DataLists.TopLevel.QueryList.SpecId, Nothing, Guid.NewGuid().ToString(), "Short row", "only three columns")

        Dim ex = Assert.Throws(Of DorveTecDataListColumnCountException)(
            Sub() DataLists.TopLevel.QueryList.GetRows(StandInService.CreateProvider(), CType(Nothing, DataLists.TopLevel.QueryListFilterData)))
        Assert.Equal(25, ex.MinimumExpectedColumnCount)
        Assert.Equal(3, ex.ActualColumnCount)
        Assert.Equal(DataLists.TopLevel.QueryList.SpecId, ex.DataListSpecId)
    End Sub

    <Fact>
    Public Sub PermissionGrantOrDenyGivenByNameLoads()
        ' GRANTORDENY is stored as the text "Granted". Loading the form must turn that name into
        ' the enum member GRANTORDENYVALUES.Granted inside the PERMISSIONS collection.
        Dim row As New DataFormItem()
        row.SetValue("SYSTEMROLEID", Guid.NewGuid())
        row.SetValue("GRANTORDENY", "Granted")
        Dim id As String = StandInService.SeedRecord(AddForms.BatchWorkflowState.BatchWorkflowStateAddForm.SpecId, "NAME", "Review", "PERMISSIONS", New DataFormItem() {row})
        Dim provider = StandInService.CreateProvider()
        ' This add form loads through an explicit request with RecordID set, not through an ID
        ' argument.
        Dim request = AddForms.BatchWorkflowState.BatchWorkflowStateAddForm.CreateLoadRequest(provider)
        request.RecordID = id

        Dim state = AddForms.BatchWorkflowState.BatchWorkflowStateAddForm.LoadData(provider, request)
        Assert.Equal(AddForms.BatchWorkflowState.BatchWorkflowStateAddFormData.PERMISSIONS_DATAITEM.GRANTORDENYVALUES.Granted, Assert.Single(state.PERMISSIONS).GRANTORDENY)
    End Sub

    <Fact>
    Public Sub EditFormDataReadsItsGuidFields()
        ' One Guid serves as both the category code ID and the nested role's ID, so a single value
        ' checks a top-level field and a field inside the SYSTEMROLELIST collection. FOLDERID is
        ' never set and must read as Nothing.
        Dim category = Guid.NewGuid()
        Dim role As New DataFormItem()
        role.SetValue("SYSTEMROLEID", category)
        Dim item As New DataFormItem()
        item.SetValue("QUERYCATEGORYCODEID", category)
        item.SetValue("SYSTEMROLELIST", New DataFormItem() {role})

        Dim query As New EditForms.SmartQueryInstance.SmartQueryInstanceEditDataFormData(item)
        Assert.Equal(category, query.QUERYCATEGORYCODEID.Value)
        Assert.Equal(category, Assert.Single(query.SYSTEMROLELIST).SYSTEMROLEID.Value)
        Assert.Null(query.FOLDERID)
    End Sub

    <Fact>
    Public Sub ViewFormDataReadsItsGuidField()
        Dim spec = Guid.NewGuid()
        Dim item As New DataFormItem()
        item.SetValue("REPORTSPECID", spec)

        ' The view data is built from the item's XML text here, not from the DataFormItem as in
        ' the test above.
        Dim report As New ViewForms.Report.ReportByNameViewDataFormData(item.ToXml())
        Assert.Equal(spec, report.REPORTSPECID.Value)
    End Sub

    <Fact>
    Public Sub AddFormSavesTheCaptionOfItsOutputFields()
        Dim provider = StandInService.CreateProvider()
        ' The form is loaded with a fresh ID as its argument. After Save, the raw OUTPUTFIELDS
        ' value is read from the stored record and unpacked into items, so the check sees what was
        ' actually saved for CAPTION.
        Dim query = AddForms.SmartQuery.AdHocQueryCreateSmartQueryAddDataForm.LoadData(provider, Guid.NewGuid().ToString())
        query.NAME = "Donors by city"
        query.OUTPUTFIELDS = {New AddForms.SmartQuery.AdHocQueryCreateSmartQueryAddDataFormData.OUTPUTFIELDS_DATAITEM With {.CAPTION = "City", .COLUMNNAME = "CITY"}}
        Dim id As String = query.Save(provider)

        Dim field = DataFormItemArrayValue.GetDataFormItemsFromFieldValue(StandInService.Store.GetRecord(id).Values("OUTPUTFIELDS").Value)(0)
        Dim caption As String = Nothing
        Assert.True(field.TryGetValue("CAPTION", caption))
        Assert.Equal("City", caption)
    End Sub

End Class
