' Builds search list load requests and reduces a search reply to the distinct primary key values
' of its rows. The request starts with an empty filter for callers to fill. The search runs
' through the provider's service, and SOAP faults are wrapped as DorveTecWebServiceException.
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Public NotInheritable Class SearchListServices

    Private Sub New()
    End Sub

    '--------------------------------------------------------------------------
    'request creation

    Public Shared Function CreateSearchListLoadRequest(ByVal provider As DorveTecWebServiceProvider, ByVal searchListID As Guid) As SearchListLoadRequest

        Dim request As SearchListLoadRequest
        request = provider.CreateRequest(Of SearchListLoadRequest)()

        request.SearchListID = searchListID
        ' The filter starts as an empty DataFormItem, so callers can add filter values directly.
        request.Filter = New DataFormItem()

        Return request

    End Function

    '--------------------------------------------------------------------------
    Public Shared Function GetSearchResultIDs(ByVal provider As DorveTecWebServiceProvider, ByVal request As SearchListLoadRequest) As String()
        Dim service As DorveTecWebService
        service = provider.Service
        Dim primaryKeyIndex As Integer
        Try
            Dim reply As SearchListLoadReply = service.SearchListLoad(request)
            Dim listOutput As ListOutput = reply.Output
            If Not listOutput Is Nothing Then
                Dim outputRows As ListOutputRow() = listOutput.Rows
                If Not outputRows Is Nothing AndAlso outputRows.Length > 0 Then
                    ' primaryKeyIndex counts the fields that come before the first primary key;
                    ' with fields Name, ID (key), Date it ends at 1. If no field is a key, it ends
                    ' equal to the field count.
                    For Each field As ListOutputMetaField In reply.Output.Fields
                        If field.IsPrimaryKey Then
                            Exit For ' exit loop at the first primary key
                        Else
                            primaryKeyIndex += 1
                        End If
                    Next

                    ' One slot per output row, in row order.
                    Dim vals(UBound(outputRows)) As String

                    For i = 0 To UBound(vals)
                        Dim row As ListOutputRow = outputRows(i)
                        Dim recordId As String
                        recordId = row.Values(primaryKeyIndex)
                        vals(i) = recordId
                    Next

                    ' Distinct drops repeated IDs, so two rows for the same record give a single
                    ' entry.
                    Dim idsEnum = (From idVal As String In vals Select idVal).Distinct()
                    Return idsEnum.ToArray
                Else
                    Return New String() {}
                End If
            Else
                Return New String() {}
            End If

        Catch ex As System.Web.Services.Protocols.SoapException
            Throw New DorveTecWebServiceException(service.ResponseErrorHeaderValue, ex)

        End Try

    End Function

    ''' <summary>
    ''' Same null-or-empty check as DataFormServices.ValidateRecordId, but with a search list
    ''' message.
    ''' </summary>
    Public Shared Sub ValidateRecordId(ByVal recordId As String)
        If String.IsNullOrEmpty(recordId) Then
            Throw New ArgumentException("recordID is required for this searchlist.", "recordId")
        End If
    End Sub

End Class
