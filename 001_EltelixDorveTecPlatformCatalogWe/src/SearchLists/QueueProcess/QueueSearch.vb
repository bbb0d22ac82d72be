' Runs the queue search list. QueueSearch creates a request for its fixed spec ID, attaches a
' filter from QueueSearchFilterData when one is passed, and returns the matching IDs from
' SearchListServices. The filter holds only a name.
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace SearchLists.QueueProcess
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class QueueSearch
        ''' <summary>
        ''' The Guid constructor accepts this braced string form as well as the unbraced form the
        ''' other search classes use.
        ''' </summary>
        Private Shared ReadOnly _specId As New Guid("{59F9B0F4-9559-43fb-EEC7-8CA40EBEFCB2}")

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
                                      ByVal filter As QueueSearchFilterData) As String()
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
    Public NotInheritable Class QueueSearchFilterData

        ''' <summary>
        ''' This is the only criterion. While it is Nothing, the Values check below decides whether
        ''' any filter is sent.
        ''' </summary>
        Public Property NAME As String

        Friend Function BuildDataFormItemForFilter() As XmlTypes.DataForms.DataFormItem
            Dim item As New XmlTypes.DataForms.DataFormItem
            Dim fieldValue As Object = Nothing

            fieldValue = Me.NAME
            item.SetValueIfNotNull("NAME", fieldValue)

            ' Values can be Nothing or empty, and both cases yield Nothing, so GetIDs then sets
            ' Filter to Nothing.
            If item.Values Is Nothing OrElse item.Values.Count = 0 Then
                Return Nothing
            End If
            Return item
        End Function

    End Class

End Namespace
