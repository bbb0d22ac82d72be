Imports System.Net
Imports Xunit
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

''' <summary>
''' Part 011's jobs that need no server: connection strings, the requests its helpers build and the
''' checks they make before anything is sent.
''' </summary>
Public Class Part011Tests

    ''' <summary>
    ''' Both form classes return this id, so every request can be checked against one value.
    ''' </summary>
    Private Shared ReadOnly FormID As Guid = Guid.NewGuid()

    ''' <summary>
    ''' The two form classes differ only in their base class. The save-request test shows what each
    ''' base contributes.
    ''' </summary>
    Private Class NoteAddForm
        Inherits AddFormData
        Public Overrides ReadOnly Property DataFormInstanceID As Guid
            Get
                Return FormID
            End Get
        End Property
        Public Overrides Function ToDataFormItem() As DataFormItem
            Return New DataFormItem()
        End Function
    End Class

    Private Class NoteEditForm
        Inherits EditFormData
        Public Overrides ReadOnly Property DataFormInstanceID As Guid
            Get
                Return FormID
            End Get
        End Property
        Public Overrides Function ToDataFormItem() As DataFormItem
            Return New DataFormItem()
        End Function
    End Class

    <Fact>
    Public Sub ConnectionStringIsParsedIntoProviderSettings()
        Dim provider As New DorveTecWebServiceProvider("url=http://127.0.0.1:8080/svc.asmx;databaseName=BBDB;applicationName=Tests;userName=CORP\jdoe;password=pw")
        Assert.Equal("http://127.0.0.1:8080/svc.asmx", provider.Url)
        Assert.Equal("BBDB", provider.Database)
        Assert.Equal("Tests", provider.ApplicationName)
        ' Credentials is a NetworkCredential built from the user name and password.
        Dim credential = Assert.IsType(Of NetworkCredential)(provider.Credentials)
        Assert.Equal("CORP", credential.Domain)
        Assert.Equal("jdoe", credential.UserName)
        Assert.Equal("pw", credential.Password)
    End Sub

    <Fact>
    Public Sub BuilderFallsBackToUidPwdAndTheDefaultApplicationName()
        ' The keys uid and pwd are accepted for the user name and password, and the upper-case URL
        ' key works like url. An empty applicationName falls back to the library's default name.
        Dim builder As New ServiceConnectionStringBuilder("URL=http://127.0.0.1/x.asmx;uid=sam;pwd=secret;applicationName=")
        Assert.Equal("http://127.0.0.1/x.asmx", builder.Url)
        Assert.Equal("sam", builder.UserName)
        Assert.Equal("secret", builder.Password)
        Assert.Equal("Eltelix.DorveTec.WebAPI", builder.ApplicationName)
        ' A missing databaseName reads as an empty string, not Nothing.
        Assert.Equal("", builder.DatabaseName)
    End Sub

    <Fact>
    Public Sub ProviderConnectionStringIsRebuiltFromChangedSettings()
        Dim provider As New DorveTecWebServiceProvider("url=http://127.0.0.1/a.asmx;databaseName=One;userName=sam;password=pw")
        ' Changing Database changes the provider's ConnectionString, which is rebuilt from the
        ' current settings.
        provider.Database = "Two"
        Dim parsed As New ServiceConnectionStringBuilder(provider.ConnectionString)
        Assert.Equal("http://127.0.0.1/a.asmx", parsed.Url)
        Assert.Equal("Two", parsed.DatabaseName)
        Assert.Equal("Eltelix.DorveTec.WebAPI", parsed.ApplicationName)
        ' The rebuilt string holds no user name, although the string the provider was made from
        ' had one.
        Assert.Equal("", parsed.UserName)
    End Sub

    <Fact>
    Public Sub LoadRequestCarriesFormIdAndTheProvidersClientAppInfo()
        ' The three-argument constructor takes the url, the database and the application name, in
        ' that order.
        Dim provider As New DorveTecWebServiceProvider("http://127.0.0.1/a.asmx", "BBDB", "Tests")
        provider.SessionKey = "key-1"
        ' The load request copies the provider's application name, database and session key into
        ' ClientAppInfo, and IncludeMetaData starts as False.
        Dim request = DataFormServices.CreateDataFormLoadRequest(provider, FormID)
        Assert.Equal(FormID, request.FormID)
        Assert.False(request.IncludeMetaData)
        Assert.Equal("Tests", request.ClientAppInfo.ClientAppName)
        Assert.Equal("BBDB", request.ClientAppInfo.REDatabaseToUse)
        Assert.Equal("key-1", request.ClientAppInfo.SessionKey)
    End Sub

    <Fact>
    Public Sub SaveRequestSendsContextForAddFormsAndTimestampForEditForms()
        Dim provider As New DorveTecWebServiceProvider("http://127.0.0.1/a.asmx", "BBDB")
        Dim addForm As New NoteAddForm With {.ContextRecordID = "ctx"}
        Dim addRequest = DataFormServices.CreateDataFormSaveRequest(provider, addForm)
        Assert.Equal(FormID, addRequest.FormID)
        ' An add form's request ID is the form's own RecordID, whatever that holds.
        Assert.Equal(addForm.RecordID, addRequest.ID)
        Assert.Equal("ctx", addRequest.ContextRecordID)

        Dim editForm As New NoteEditForm With {.RecordID = "rec", .TSLong = 42}
        Dim editRequest = DataFormServices.CreateDataFormSaveRequest(provider, editForm)
        Assert.Equal("rec", editRequest.ID)
        Assert.Equal(42L, editRequest.TSLong)
        ' An edit form sends its record id and TSLong, with no context record id.
        Assert.Null(editRequest.ContextRecordID)
    End Sub

    <Fact>
    Public Sub DataListRowMustHoldTheHighestColumnIndexRead()
        Dim specID As Guid = Guid.NewGuid()
        ' Highest index 2 fits in three columns.
        DataListServices.ValidateDataListOutputColumnCount(2, New String() {"a", "b", "c"}, specID)
        Dim ex = Assert.Throws(Of DorveTecDataListColumnCountException)(
            Sub() DataListServices.ValidateDataListOutputColumnCount(3, New String() {"a", "b", "c"}, specID))
        ' Index 3 needs at least four columns. The exception reports 4 expected, 3 found and the
        ' spec id.
        Assert.Equal(4, ex.MinimumExpectedColumnCount)
        Assert.Equal(3, ex.ActualColumnCount)
        Assert.Equal(specID, ex.DataListSpecId)
        ' A row of Nothing fails even for index 0.
        Assert.Throws(Of DorveTecDataListColumnCountException)(
            Sub() DataListServices.ValidateDataListOutputColumnCount(0, CType(Nothing, String()), specID))
    End Sub

    <Fact>
    Public Sub CodeTableCallsRejectBadArgumentsBeforeSending()
        ' Each call below throws from its own argument checks, so the provider's url is never
        ' reached.
        Dim provider As New DorveTecWebServiceProvider("http://127.0.0.1:1/none.asmx", "BBDB")
        Assert.Throws(Of ArgumentOutOfRangeException)(
            Sub() CodeTableServices.GetList(provider, "TAG", CType(7, CodeTableEntryIncludeOption)))
        ' An empty table id is refused.
        Assert.Throws(Of ArgumentException)(Sub() CodeTableServices.Add(provider, Guid.Empty, "x"))
        ' A provider of Nothing is refused.
        Assert.Throws(Of ArgumentNullException)(Sub() CodeTableServices.GetList(Nothing, "TAG"))
    End Sub

End Class
