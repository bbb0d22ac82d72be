' Runs the query view search list. QueryViewSearch builds a request for its fixed spec ID,
' attaches the filter from QueryViewSearchFilterData when one is supplied, and returns the
' matching IDs from SearchListServices. The filter holds a name and a record type ID, and both are
' Nothing until set.
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace SearchLists.QueryView
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class QueryViewSearch
        Private Shared ReadOnly _specId As New Guid("e2f2003c-8174-4590-860e-043867408cb4")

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
                                      ByVal filter As QueryViewSearchFilterData) As String()
            Dim request As SearchListLoadRequest = CreateRequest(provider)
            ' A Nothing filter skips the build step and leaves whatever Filter the new request
            ' already carries.
            If Not filter Is Nothing Then
                request.Filter = filter.BuildDataFormItemForFilter()
            End If
            Return GetIDs(provider, request)
        End Function

        Public Shared Function GetIDs(ByVal provider As DorveTecWebServiceProvider,
                                      ByVal request As SearchListLoadRequest) As String()
            ' There is no exception handling here, so errors from the service call reach the
            ' caller.
            Return SearchListServices.GetSearchResultIDs(provider, request)
        End Function

    End Class

    <Serializable()>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class QueryViewSearchFilterData

        Public Property NAME As String
        Public Property RECORDTYPEID As Guid?

        Friend Function BuildDataFormItemForFilter() As XmlTypes.DataForms.DataFormItem
            Dim item As New XmlTypes.DataForms.DataFormItem
            Dim fieldValue As Object = Nothing

            fieldValue = Me.NAME
            item.SetValueIfNotNull("NAME", fieldValue)

            fieldValue = Me.RECORDTYPEID
            item.SetValueIfNotNull("RECORDTYPEID", fieldValue)

            ' The item is returned only when its Values hold at least one entry, so the request's
            ' Filter is either a non-empty item or Nothing.
            If item.Values Is Nothing OrElse item.Values.Count = 0 Then
                Return Nothing
            End If
            Return item
        End Function

    End Class

End Namespace
