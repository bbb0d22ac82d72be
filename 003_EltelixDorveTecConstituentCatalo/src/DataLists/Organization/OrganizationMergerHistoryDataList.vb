' Fetches rows of the server-side data list fixed by this class's spec ID for one context record.
' GetRows(provider, recordID) rejects an empty ID, sets it as ContextRecordID on a request from
' CreateRequest, and calls the request overload. That overload hands the request to
' DataListServices.GetListRows with a shared delegate that builds each
' OrganizationMergerHistoryDataListRow through CreateListRow.
Imports System
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms


Namespace DataLists.Organization

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class OrganizationMergerHistoryDataList
    Private Sub New()
    End Sub
    ''' <summary>
    ''' Spec ID that CreateRequest binds to each request for this list.
    ''' </summary>
    Private Shared ReadOnly _specId As System.Guid = New System.Guid("c887d79f-0d09-4f0c-860f-29f4d691bd7a")

    Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of OrganizationMergerHistoryDataListRow) = New DataListRowFactoryDelegate(Of OrganizationMergerHistoryDataListRow)(AddressOf CreateListRow)

    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property

    Private Shared Function CreateListRow(ByVal rowValues As String()) As OrganizationMergerHistoryDataListRow
        Return New OrganizationMergerHistoryDataListRow(rowValues)
    End Function

    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest
        Return DataListServices.CreateDataListLoadRequest(provider, SpecId)
    End Function

    ''' <summary>
    ''' Throws ArgumentException for a null or empty record ID before any request is built.
    ''' </summary>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As OrganizationMergerHistoryDataListRow()
        If String.IsNullOrEmpty(recordID) Then
            Throw New ArgumentException("recordID is required for this datalist.", "recordID")
        End If
        Dim request As DataListLoadRequest = CreateRequest(provider)
        request.ContextRecordID = recordID
        Return GetRows(provider, request)
    End Function

    ''' <summary>
    ''' Both overloads end here; a request passed in directly gets no record ID check.
    ''' </summary>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As OrganizationMergerHistoryDataListRow()
        Return DataListServices.GetListRows(Of OrganizationMergerHistoryDataListRow)(provider, _rowFactoryDelegate, request)
    End Function
End Class
End Namespace
