Imports System.ServiceModel
Imports Xunit
Imports CustomEventManager.BBDorveTecWebSvc

''' <summary>
''' Part 012's WCF client of the web service, pointed at the stand-in web service.
''' </summary>
Public Class Part012Tests

    ''' <summary>
    ''' Each test gets its own client with a plain BasicHttpBinding at the service URL and disposes
    ''' it through Using.
    ''' </summary>
    Private Shared Function CreateClient() As DorveTecWebServiceSoapClient
        Return New DorveTecWebServiceSoapClient(New BasicHttpBinding(), New EndpointAddress(StandInService.ServiceUrl))
    End Function

    ''' <summary>
    ''' Every request carries the database and a client name in ClientAppInfo.
    ''' </summary>
    Private Shared Function AppInfo() As ClientAppInfoHeader
        Return New ClientAppInfoHeader() With {.REDatabaseToUse = StandInService.Database, .ClientAppName = "Backend.Tests"}
    End Function

    Private Shared Function LoadRequest(ByVal recordID As String) As DataFormLoadRequest
        ' Each load uses a new FormID, which differs from the one used to save.
        ' SavedDataFormLoadsBack still finds its record, so the record is found by RecordID.
        Return New DataFormLoadRequest() With {.ClientAppInfo = AppInfo(), .FormID = Guid.NewGuid(), .RecordID = recordID}
    End Function

    <Fact>
    Public Sub SessionStartGivesAKeyTheServiceKnows()
        Using client = CreateClient()
            Dim reply As SessionStartReply = Nothing
            ' The client returns the reply through the ByRef argument and returns the response
            ' header from the call; here the header is Nothing.
            Dim header = client.SessionStart(New SessionStartRequest() With {.ClientAppInfo = AppInfo()}, reply)
            Assert.Null(header)
            ' The key in the reply is one the store holds as a live session.
            Assert.True(StandInService.Store.HasSession(reply.SessionKey))
        End Using
    End Sub

    <Fact>
    Public Sub SavedDataFormLoadsBack()
        Dim recordID As String = Guid.NewGuid().ToString()
        Dim item As New DataFormItem() With {.Values = {New DataFormFieldValue() With {.ID = "NAME", .Value = "Smith"}}}
        Using client = CreateClient()
            Dim saved As DataFormSaveReply = Nothing
            client.DataFormSave(New DataFormSaveRequest() With {.ClientAppInfo = AppInfo(), .FormID = Guid.NewGuid(), .ID = recordID, .DataFormItem = item}, saved)
            Assert.Equal(recordID, saved.ID)

            Dim loaded As DataFormLoadReply = Nothing
            client.DataFormLoad(LoadRequest(recordID), loaded)
            ' Assert.Single requires exactly one NAME value in the loaded item and returns it.
            Dim name = Assert.Single(loaded.DataFormItem.Values, Function(v) v.ID = "NAME")
            Assert.Equal("Smith", name.Value)
        End Using
    End Sub

    <Fact>
    Public Sub LoadOfAnUnknownRecordArrivesAsAFault()
        Dim recordID As String = Guid.NewGuid().ToString()
        Using client = CreateClient()
            Dim loaded As DataFormLoadReply = Nothing
            ' The service error arrives as a SOAP fault whose message names the record id.
            Dim fault = Assert.Throws(Of FaultException)(Function() client.DataFormLoad(LoadRequest(recordID), loaded))
            Assert.Contains(recordID, fault.Message)
        End Using
    End Sub

    ''' <summary>
    ''' Writes a value with XmlSerializer, as the client does on the wire, and reads it back.
    ''' </summary>
    Private Shared Function RoundTrip(Of T)(ByVal value As T) As T
        Dim serializer As New System.Xml.Serialization.XmlSerializer(GetType(T))
        Dim writer As New System.IO.StringWriter()
        serializer.Serialize(writer, value)
        Return CType(serializer.Deserialize(New System.IO.StringReader(writer.ToString())), T)
    End Function

    <Fact>
    Public Sub OthersCanModifyTrueSurvivesARoundTrip()
        ' A value that is not written out reads back as the default False. Asserting True
        ' therefore catches any of these types dropping the member.
        Assert.True(RoundTrip(New AdHocQuery() With {.OthersCanModify = True}).OthersCanModify)
        Assert.True(RoundTrip(New AdHocQuerySaveReply() With {.OthersCanModify = True}).OthersCanModify)
        Assert.True(RoundTrip(New SmartQueryInstance() With {.OthersCanModify = True}).OthersCanModify)
        Assert.True(RoundTrip(New SmartQueryInstanceSaveReply() With {.OthersCanModify = True}).OthersCanModify)
        ' Part 011's own copies of these types
        Assert.True(RoundTrip(New Eltelix.DorveTec.WebAPI.ServiceProxy.AdHocQuery() With {.OthersCanModify = True}).OthersCanModify)
        ' The same check covers these types in the second client's namespace.
        Assert.True(RoundTrip(New Eltelix.DorveTec.WebAPI.ServiceProxy.AdHocQuerySaveReply() With {.OthersCanModify = True}).OthersCanModify)
        Assert.True(RoundTrip(New Eltelix.DorveTec.WebAPI.ServiceProxy.SmartQueryInstance() With {.OthersCanModify = True}).OthersCanModify)
        Assert.True(RoundTrip(New Eltelix.DorveTec.WebAPI.ServiceProxy.SmartQueryInstanceSaveReply() With {.OthersCanModify = True}).OthersCanModify)
    End Sub

End Class
