' Runs the record operation search list. RecordOperationSearch creates a load request for its
' fixed spec ID, sets its filter from a RecordOperationSearchFilterData object when one is given,
' and returns the matching record IDs from SearchListServices.
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace SearchLists.RecordOperation
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class RecordOperationSearch
        Private Shared ReadOnly _specId As New Guid("E7995DDB-7BE7-48a7-B1F2-331646AD207B")

        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As SearchListLoadRequest
            Return SearchListServices.CreateSearchListLoadRequest(provider, SpecId)
        End Function

        Public Shared Function GetIDs(ByVal provider As DorveTecWebServiceProvider,
                                      ByVal filter As RecordOperationSearchFilterData) As String()
            Dim request As SearchListLoadRequest = CreateRequest(provider)
            ' Only a non-null filter is asked for an item; otherwise the request keeps the Filter
            ' it was created with.
            If Not filter Is Nothing Then
                request.Filter = filter.BuildDataFormItemForFilter()
            End If
            Return GetIDs(provider, request)
        End Function

        ''' <summary>
        ''' Callers who need settings beyond the filter can change the request from CreateRequest
        ''' and call this overload.
        ''' </summary>
        Public Shared Function GetIDs(ByVal provider As DorveTecWebServiceProvider,
                                      ByVal request As SearchListLoadRequest) As String()
            Return SearchListServices.GetSearchResultIDs(provider, request)
        End Function

    End Class

End Namespace
