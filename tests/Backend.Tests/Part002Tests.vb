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

    Private Shared Function Run(ByVal activity As Activity, Optional ByVal inputs As IDictionary(Of String, Object) = Nothing) As IDictionary(Of String, Object)
        Dim invoker As New WorkflowInvoker(activity)
        invoker.Extensions.Add(StandInService.CreateProvider())
        Return invoker.Invoke(inputs)
    End Function

    Private Shared Function Stored(ByVal recordID As String, ByVal field As String) As String
        Dim value As String = Nothing
        StandInService.Store.GetRecord(recordID).TryGetValue(field, value)
        Return value
    End Function

    Private Shared Function SeedRecord(ByVal formID As Guid, ByVal ParamArray fields As Object()) As String
        Dim item As New DataFormItem()
        For i As Integer = 0 To fields.Length - 1 Step 2
            item.SetValue(CStr(fields(i)), fields(i + 1))
        Next
        Return StandInService.Store.SaveRecord(Guid.NewGuid().ToString(), formID, Nothing, 0, item)
    End Function

    <Fact>
    Public Sub IndividualAddedByLoadAssignAndSaveIsChangedByTheEditForm()
        Dim loaded = Run(New AddForms.Constituent.IndividualRecordAddDataFormLoad())("Result")
        Dim assigned = Run(New AddForms.Constituent.IndividualRecordAddDataFormAssignValues With {.LASTNAME = "Hartley", .FIRSTNAME = "Ann"},
                           New Dictionary(Of String, Object) From {{"FormData", loaded}})("FormData")
        Dim id = CStr(Run(New AddForms.Constituent.IndividualRecordAddDataFormSave With {
            .FormData = New InArgument(Of Client.AddForms.Constituent.IndividualRecordAddDataFormData)(DirectCast(assigned, Client.AddForms.Constituent.IndividualRecordAddDataFormData))})("Result"))
        Assert.Equal("Hartley", Stored(id, "LASTNAME"))

        ' An unbound argument (LASTNAME) keeps the loaded value; a bound one overwrites it.
        Run(New EditForms.Constituent.IndividualBiographicalEditForm3 With {.RecordId = id, .FIRSTNAME = "Anna"})
        Assert.Equal("Anna", Stored(id, "FIRSTNAME"))
        Assert.Equal("Hartley", Stored(id, "LASTNAME"))
    End Sub

    <Fact>
    Public Sub ViewFormLoadReturnsTheRecord()
        Dim id = SeedRecord(Client.ViewForms.EmailAddress.EmailDataReviewNewViewForm.SpecId, "EMAILADDRESS", "ann@example.org", "ISPRIMARY", True)

        Dim view = DirectCast(Run(New ViewForms.EmailAddress.EmailDataReviewNewViewFormLoad With {.RecordId = id})("Result"),
                              Client.ViewForms.EmailAddress.EmailDataReviewNewViewFormData)
        Assert.Equal("ann@example.org", view.EMAILADDRESS)
        Assert.True(view.ISPRIMARY)
    End Sub

    <Fact>
    Public Sub DataListLoadReturnsTypedRowsOfItsContextRecord()
        Dim listID = Client.DataLists.Constituent.RelationshipOrganizationToOrganizationList.SpecId
        Dim organizationID As String = Guid.NewGuid().ToString()
        Dim relatedID = Guid.NewGuid()
        StandInService.Store.AddDataListRow(listID, organizationID, relatedID.ToString(), Guid.NewGuid().ToString(), "Subsidiary", "Hartley Foods", "2020-05-01T00:00:00", "")
        StandInService.Store.AddDataListRow(listID, Guid.NewGuid().ToString(), Guid.NewGuid().ToString(), Guid.NewGuid().ToString(), "Parent", "Other Corp", "", "")

        Dim rows = DirectCast(Run(New DataLists.Constituent.RelationshipOrganizationToOrganizationListLoad With {.ContextRecordId = organizationID})("Result"),
                              Client.DataLists.Constituent.RelationshipOrganizationToOrganizationListRow())
        Dim row = Assert.Single(rows)
        Assert.Equal(relatedID, row.ID)
        Assert.Equal("Hartley Foods", row.Name)
    End Sub

    <Fact>
    Public Sub ConstituentDeleteOperationRemovesTheRecord()
        Dim operationID = Client.RecordOperations.Constituent.ConstituentDelete.SpecId
        StandInService.Store.RegisterRecordOperation(operationID, "Delete constituent {0}?", True)
        Dim id = SeedRecord(Guid.NewGuid(), "KEYNAME", "Hartley")

        Run(New RecordOperations.Constituent.ConstituentDeleteOperation With {.RecordId = id})
        Assert.Contains(StandInService.Store.RecordOperationLog, Function(c) c.RecordOperationID = operationID AndAlso c.RecordID = id)
        Assert.Null(StandInService.Store.GetRecord(id))
    End Sub

    <Fact>
    Public Sub CodeTableGetIdFindsAnEntryAddedToItsTable()
        Dim activity As New CodeTables.EmailAddressTypeGetId()
        StandInService.Store.RegisterCodeTable(activity.CodeTableId, activity.CodeTableDbTableName)
        Dim description As String = "Email type " & Guid.NewGuid().ToString("N")
        Dim entryID = CodeTableServices.Add(StandInService.CreateProvider(), activity.CodeTableId, description)

        activity.CodeTableEntryDescription = description
        Assert.Equal(entryID, Run(activity)("Result"))
    End Sub

    <Fact>
    Public Sub EditFormLoadOfAMissingRecordRaisesTheServiceFault()
        Dim ex = Assert.Throws(Of DorveTecWebServiceException)(
            Sub() Run(New EditForms.Constituent.IndividualBiographicalEditForm3Load With {.RecordId = Guid.NewGuid().ToString()}))
        Assert.Equal(ServiceProxy.DataFormErrorCode.RecordNotFound, ex.DataFormErrorInfo.ErrorCode)
    End Sub

End Class
