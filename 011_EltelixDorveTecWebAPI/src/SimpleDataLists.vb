' Loads a simple data list by ID through the provider's service and copies each returned row's
' value, label, description and image key into read-only SimpleDataListsData objects. The request
' carries client app info built by the provider.
Imports Eltelix.DorveTec.XmlTypes.SimpleLookup
Imports System.Web.Services.Protocols

Public NotInheritable Class SimpleDataLists

    Private Sub New()
    End Sub

    Public Shared Function LoadSimpleDataList(ByVal provider As DorveTecWebServiceProvider, ByVal simpleDataListID As System.Guid) As SimpleDataListsData()

        Dim request As New ServiceProxy.SimpleDataListLoadRequest
        ' This request is made with New rather than provider.CreateRequest, so the client app info
        ' header is attached by hand.
        request.ClientAppInfo = provider.CreateClientAppInfoRequestHeader
        request.DataListID = simpleDataListID

        Dim reply As ServiceProxy.SimpleDataListLoadReply = Nothing
        Try
            reply = provider.Service.SimpleDataListLoad(request)
        Catch ex As SoapException
            ' Throw exception specific to service failure.  All we know is that the data list is not valid.
            DorveTecWebServiceException.HandleServiceError(ex, provider.Service)
        End Try

        'Place objects in dataList objects
        Dim dataLists As New List(Of SimpleDataListsData)
        ' A reply with a null or empty Rows array gives an empty array.
        If Not reply.Rows Is Nothing AndAlso reply.Rows.Length > 0 Then
            Dim dataList As SimpleDataListsData
            For Each row As ServiceProxy.SimpleDataListResultRow In reply.Rows
                dataList = New SimpleDataListsData(row.Value,
                                 row.Label,
                                 row.Description,
                                 row.ImageKey)
                dataLists.Add(dataList)
            Next
        End If
        Return dataLists.ToArray()

    End Function

End Class

''' <summary>
''' Read-only holder for one list entry; all four values are fixed at construction.
''' </summary>
Public NotInheritable Class SimpleDataListsData

    Public Sub New(ByVal Value As String,
                        ByVal Label As String,
                        ByVal Description As String,
                        ByVal ImageKey As String)
        _Value = Value
        _Label = Label
        _Description = Description
        _ImageKey = ImageKey

    End Sub

    Private _Value As String
    Private _Label As String
    Private _Description As String
    Private _ImageKey As String


    Public ReadOnly Property Value As String
        Get
            Return _Value
        End Get
    End Property


    Public ReadOnly Property Label As String
        Get
            Return _Label
        End Get
    End Property

    Public ReadOnly Property Description As String
        Get
            Return _Description
        End Get
    End Property

    Public ReadOnly Property Imagekey As String
        Get
            Return _ImageKey
        End Get
    End Property
End Class
