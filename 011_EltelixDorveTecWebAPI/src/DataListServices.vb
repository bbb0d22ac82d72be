' Builds data list load requests, runs them through the provider's service, and maps the string
' values of each result row to an object made by the caller. The typed LoadResults overloads all
' go through the untyped one, which returns the raw reply and wraps only SOAP faults. The
' validation helpers let a row factory check that a row has enough columns before it indexes into
' it.
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.XmlTypes.DataListResults

Public NotInheritable Class DataListServices

    Private Sub New()
    End Sub

    '--------------------------------------------------------------------------
    'request creation

    Public Shared Function CreateDataListLoadRequest(ByVal provider As DorveTecWebServiceProvider, ByVal dataListID As Guid) As DataListLoadRequest

        ' Parameters starts as an empty DataFormItem, so callers can add parameter values without
        ' a null check.
        Dim request As DataListLoadRequest
        request = provider.CreateRequest(Of DataListLoadRequest)()

        'required data list load parameters
        request.DataListID = dataListID

        'optional data list load parameters
        request.IncludeMetaData = False

        'optional parameter adds to datalist display
        request.Parameters = New DataFormItem()

        Return request

    End Function

    '--------------------------------------------------------------------------

    '--------------------------------------------------------------------------
    'results
    Public Shared Function LoadResults(Of T)(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest, _
        ByVal rowFactoryFunction As Func(Of String(), T)) As T()

        ' A null or empty Rows array yields a zero-length array rather than Nothing.
        Dim reply As DataListLoadReply
        reply = LoadResults(provider, request)

        Dim rows As DataListResultRow() = reply.Rows
        If Not rows Is Nothing AndAlso rows.Length > 0 Then
            ' UBound gives the last index, so the array has exactly rows.Length slots; for
            ' example, 3 rows give UBound 2 and a 3-element array.
            Dim listRows(UBound(rows)) As T
            Dim i As Integer
            For i = 0 To UBound(listRows)
                Dim row As DataListResultRow = rows(i)
                Dim arrValues As String() = row.Values

                ' Each row's Values array is passed to the factory as it is, and the factory
                ' decides what each column index means.
                listRows(i) = rowFactoryFunction.Invoke(arrValues)
            Next
            Return listRows
        Else
            Return (New T() {})
        End If
    End Function

    ''' <summary>
    ''' Only SOAP faults are wrapped; any other exception passes through unchanged.
    ''' </summary>
    Public Shared Function LoadResults(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As DataListLoadReply

        Dim service As DorveTecWebService
        service = provider.Service

        Try
            Return service.DataListLoad(request)

        Catch ex As System.Web.Services.Protocols.SoapException
            Throw New DorveTecWebServiceException(service.ResponseErrorHeaderValue, ex)

        End Try

    End Function

    ''' <summary>
    ''' Wraps the named row-factory delegate in a Func for the overload above.
    ''' </summary>
    Public Shared Function LoadResults(Of T)(ByVal provider As DorveTecWebServiceProvider, ByVal rowFactory As DataListRowFactoryDelegate(Of T), ByVal request As DataListLoadRequest) As T()
        Return LoadResults(Of T)(provider, request, Function(rowValues As String()) rowFactory.Invoke(rowValues))
    End Function

    Public Shared Function GetListRows(Of T)(ByVal provider As DorveTecWebServiceProvider, ByVal rowFactory As DataListRowFactoryDelegate(Of T), ByVal request As DataListLoadRequest) As T()

        'for backwards compatibility
        Return LoadResults(Of T)(provider, rowFactory, request)

    End Function

    '--------------------------------------------------------------------------
    'validation

    Public Shared Sub ValidateDataListOutputColumnCount(ByVal expectedMinimumColumnCount As Integer, ByVal actualColumnCount As Integer, ByVal dataListSpecId As Guid)
        ' Passes when the row has at least the expected number of columns; extra columns are
        ' allowed.
        If actualColumnCount < expectedMinimumColumnCount Then
            Throw New DorveTecDataListColumnCountException(expectedMinimumColumnCount, actualColumnCount, dataListSpecId)
        End If
    End Sub

    Public Shared Sub ValidateDataListOutputColumnCount(ByVal expectedUpperBound As Integer, ByVal dataListRowValues As String(), ByVal dataListSpecId As Guid)

        Dim actualColumnCount As Integer
        If dataListRowValues Is Nothing Then
            actualColumnCount = 0
        Else
            actualColumnCount = dataListRowValues.Length
        End If

        ' The caller passes the highest index it will read, so a factory reading indexes 0 to 4
        ' passes 4 and needs 5 values. A null row counts as 0 columns and fails for any bound of 0
        ' or more.
        Dim expectedMinimumColumnCount As Integer = expectedUpperBound + 1
        ValidateDataListOutputColumnCount(expectedMinimumColumnCount, actualColumnCount, dataListSpecId)

    End Sub

    '--------------------------------------------------------------------------

End Class
