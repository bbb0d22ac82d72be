' Runs the page search list. PageSearch creates a request for its fixed spec ID, attaches the
' filter from PageSearchFilterData when one is given, and returns the matching IDs through
' SearchListServices. In this filter RECORDTYPE is a Guid?, and two flags start with non-null
' defaults.
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace SearchLists.Page
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class PageSearch
        Private Shared ReadOnly _specId As New Guid("6d3b53c5-eb19-49e4-9678-1fb38d5290be")

        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Callers who need more than the filter can change this request and pass it to the request
        ''' overload of GetIDs.
        ''' </summary>
        Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As SearchListLoadRequest
            Return SearchListServices.CreateSearchListLoadRequest(provider, SpecId)
        End Function

        Public Shared Function GetIDs(ByVal provider As DorveTecWebServiceProvider,
                                      ByVal filter As PageSearchFilterData) As String()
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
    Public NotInheritable Class PageSearchFilterData

        Public Property NAME As String
        Public Property RECORDTYPE As Guid?
        ''' <summary>
        ''' ONLYLOADED defaults to True and ONLYCUSTOMIZABLE to False. A new filter with nothing
        ''' else set therefore still passes both flags, while NAME and RECORDTYPE stay Nothing.
        ''' </summary>
        Public Property ONLYLOADED As Boolean? = True
        Public Property ONLYCUSTOMIZABLE As Boolean? = False

        Friend Function BuildDataFormItemForFilter() As XmlTypes.DataForms.DataFormItem
            Dim item As New XmlTypes.DataForms.DataFormItem
            Dim fieldValue As Object = Nothing

            fieldValue = Me.NAME
            item.SetValueIfNotNull("NAME", fieldValue)

            fieldValue = Me.RECORDTYPE
            item.SetValueIfNotNull("RECORDTYPE", fieldValue)

            fieldValue = Me.ONLYLOADED
            item.SetValueIfNotNull("ONLYLOADED", fieldValue)

            fieldValue = Me.ONLYCUSTOMIZABLE
            item.SetValueIfNotNull("ONLYCUSTOMIZABLE", fieldValue)

            ' The Nothing case and the empty case both give Nothing, and GetIDs then sends the
            ' request with Filter set to Nothing.
            If item.Values Is Nothing OrElse item.Values.Count = 0 Then
                Return Nothing
            End If
            Return item
        End Function

    End Class

End Namespace
