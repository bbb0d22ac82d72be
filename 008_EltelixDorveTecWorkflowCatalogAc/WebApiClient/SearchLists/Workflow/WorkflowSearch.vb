' Runs the workflow definition search list through the web API and returns the IDs of matching
' records. A caller either passes a WorkflowSearchFilterData, whose NAME becomes the request
' filter, or gets a request from CreateRequest, edits it and passes that. Both paths end in
' SearchListServices.GetSearchResultIDs.
Option Strict Off

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace SearchLists.Workflow

    ''' <summary>
    ''' Shared helpers that run the workflow definition search and return the IDs of the matching records.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class WorkflowSearch

        ''' <summary>
        ''' Fixed spec ID that CreateRequest passes to the search list service to pick this search.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid = New System.Guid("02eacec7-e254-4af4-bfd9-d4505df9d8ff")

        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Creates a search request with no filter.
        ''' </summary>
        Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.SearchListLoadRequest
            Return Eltelix.DorveTec.WebAPI.SearchListServices.CreateSearchListLoadRequest(provider, SpecId)
        End Function

        ''' <summary>
        ''' A Nothing filter leaves request.Filter as CreateRequest made it. A filter whose NAME is
        ''' Nothing sets request.Filter to Nothing, because BuildDataFormItemForFilter returns
        ''' Nothing in that case.
        ''' </summary>
        Public Overloads Shared Function GetIDs(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal filter As WorkflowSearchFilterData) As String()
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.SearchListLoadRequest = WorkflowSearch.CreateRequest(provider)
            If Not filter Is Nothing Then
                request.Filter = filter.BuildDataFormItemForFilter()
            End If
            Return WorkflowSearch.GetIDs(provider, request)
        End Function

        ''' <summary>
        ''' Sends the request as given, so callers can set fields on a CreateRequest result before
        ''' this call.
        ''' </summary>
        Public Overloads Shared Function GetIDs(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.SearchListLoadRequest) As String()
            Return Eltelix.DorveTec.WebAPI.SearchListServices.GetSearchResultIDs(provider, request)
        End Function
    End Class

    ''' <summary>
    ''' Search criteria for WorkflowSearch. A property left at Nothing adds no filter field.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.Serializable()> _
    Public NotInheritable Class WorkflowSearchFilterData

        Private _NAME As String

        Public Property NAME() As String
            Get
                Return Me._NAME
            End Get
            Set
                Me._NAME = value
            End Set
        End Property

        ''' <summary>
        ''' Turns the set criteria into a DataFormItem keyed by field name. For example, NAME = "ab"
        ''' gives one value under NAME.
        ''' </summary>
        Friend Function BuildDataFormItemForFilter() As DataFormItem
            Dim filter As DataFormItem = New DataFormItem
            Dim objValue As Object = Nothing
            objValue = Me.NAME
            filter.SetValueIfNotNull("NAME", objValue)
            ' If no value was added, returns Nothing instead of an empty item, so the caller sends
            ' no empty filter.
            If filter.Values Is Nothing OrElse filter.Values.Count = 0 Then
                Return Nothing
            End If
            Return filter
        End Function
    End Class
End Namespace
