' Runs the query search list. The Query class builds a request for its fixed spec ID, adds the
' filter from QueryFilterData when one is given, and returns the matching IDs from
' SearchListServices. Its members are shared and its constructor is private, so the class serves
' only as an entry point.
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace SearchLists.Query
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class Query
        Private Shared ReadOnly _specId As New Guid("ad2a2f09-d73c-409e-82ae-33067902dc11")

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

        ''' <summary>
        ''' For example, a QueryFilterData with only NAME set makes this overload create the
        ''' request, set its Filter to the item built from that filter, and return the service's ID
        ''' array.
        ''' </summary>
        Public Shared Function GetIDs(ByVal provider As DorveTecWebServiceProvider,
                                      ByVal filter As QueryFilterData) As String()
            Dim request As SearchListLoadRequest = CreateRequest(provider)
            If Not filter Is Nothing Then
                request.Filter = filter.BuildDataFormItemForFilter()
            End If
            Return GetIDs(provider, request)
        End Function

        Public Shared Function GetIDs(ByVal provider As DorveTecWebServiceProvider,
                                      ByVal request As SearchListLoadRequest) As String()
            Return SearchListServices.GetSearchResultIDs(provider, request)
        End Function

    End Class

    <Serializable()>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class QueryFilterData

        Public Property NAME As String
        Public Property QUERYCATEGORYCODEID As Guid?

        Friend Function BuildDataFormItemForFilter() As XmlTypes.DataForms.DataFormItem
            Dim item As New XmlTypes.DataForms.DataFormItem
            Dim fieldValue As Object = Nothing

            fieldValue = Me.NAME
            item.SetValueIfNotNull("NAME", fieldValue)

            ' An unset Guid? boxes to Nothing here, so an unset category ID reaches
            ' SetValueIfNotNull as a null reference.
            fieldValue = Me.QUERYCATEGORYCODEID
            item.SetValueIfNotNull("QUERYCATEGORYCODEID", fieldValue)

            If item.Values Is Nothing OrElse item.Values.Count = 0 Then
                Return Nothing
            End If
            Return item
        End Function

    End Class

End Namespace
