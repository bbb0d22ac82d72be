' Runs the ID mapper search list. IDMapperSearch builds a load request for its fixed spec ID, adds
' the filter produced by IDMapperSearchFilterData when one is given, and asks SearchListServices
' for the matching IDs as strings.
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace SearchLists.IDMapper
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class IDMapperSearch
        Private Shared ReadOnly _specId As New Guid("9D77ABD6-F430-400f-9E39-7AD3C83FFF4B")

        ''' <summary>
        ''' Private, so the class cannot be instantiated, and all access goes through its shared
        ''' members.
        ''' </summary>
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
                                      ByVal filter As IDMapperSearchFilterData) As String()
            Dim request As SearchListLoadRequest = CreateRequest(provider)
            If Not filter Is Nothing Then
                ' The filter is built after the request exists, so it replaces any Filter value
                ' that CreateSearchListLoadRequest may have set.
                request.Filter = filter.BuildDataFormItemForFilter()
            End If
            Return GetIDs(provider, request)
        End Function

        ''' <summary>
        ''' Lets callers fetch IDs with a request they changed after CreateRequest, without using
        ''' the filter object.
        ''' </summary>
        Public Shared Function GetIDs(ByVal provider As DorveTecWebServiceProvider,
                                      ByVal request As SearchListLoadRequest) As String()
            Return SearchListServices.GetSearchResultIDs(provider, request)
        End Function

    End Class

    <Serializable()>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class IDMapperSearchFilterData

        Public Property NAME As String
        Public Property SOURCERECORDTYPE As String
        Public Property TARGETRECORDTYPE As String
        ''' <summary>
        ''' Defaults to True, while the other three properties start as Nothing.
        ''' </summary>
        Public Property ONLYLOADED As Boolean? = True

        Friend Function BuildDataFormItemForFilter() As XmlTypes.DataForms.DataFormItem
            Dim item As New XmlTypes.DataForms.DataFormItem
            Dim fieldValue As Object = Nothing

            fieldValue = Me.NAME
            item.SetValueIfNotNull("NAME", fieldValue)

            fieldValue = Me.SOURCERECORDTYPE
            item.SetValueIfNotNull("SOURCERECORDTYPE", fieldValue)

            fieldValue = Me.TARGETRECORDTYPE
            item.SetValueIfNotNull("TARGETRECORDTYPE", fieldValue)

            fieldValue = Me.ONLYLOADED
            item.SetValueIfNotNull("ONLYLOADED", fieldValue)

            ' Returning Nothing instead of an empty item means GetIDs sends the request with no
            ' filter rather than an empty one.
            If item.Values Is Nothing OrElse item.Values.Count = 0 Then
                Return Nothing
            End If
            Return item
        End Function

    End Class

End Namespace
