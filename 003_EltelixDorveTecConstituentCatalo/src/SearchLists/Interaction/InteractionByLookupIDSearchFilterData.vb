' Holds interaction lookup criteria and runs the matching search list.
' InteractionByLookupIDSearchFilterData keeps the constituent ID, lookup ID, objective and
' exact-match values and converts them into a DataFormItem, returning Nothing when no value was
' stored. InteractionByLookupIDSearch builds a load request from the provider and SpecId. When a
' filter object is supplied, it sets the request's Filter from that conversion. It then returns
' the result IDs from SearchListServices.GetSearchResultIDs.
#Region "Using directives"
Imports System
Imports System.Xml.Serialization
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Sr = Eltelix.DorveTec.WebAPI.ServiceProxy

#End Region

Namespace SearchLists.Interaction

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
    Serializable()> _
    Public NotInheritable Class InteractionByLookupIDSearchFilterData
#Region "Fields"
        ''' <summary>
        ''' CONSTITUENTID is a Nullable(Of Guid). When unset, it boxes to Nothing in
        ''' BuildDataFormItemForFilter.
        ''' </summary>
        Private _CONSTITUENTID As Nullable(Of Guid)
        Private _LOOKUPID As String
        Private _OBJECTIVE As String
        Private _EXACTMATCHONLY As Nullable(Of Boolean)
#End Region
#Region "Properties"
        Public Property CONSTITUENTID() As Nullable(Of Guid)
            Get
                Return Me._CONSTITUENTID
            End Get
            Set(ByVal Value As Nullable(Of Guid))
                Me._CONSTITUENTID = Value
            End Set
        End Property
        Public Property LOOKUPID() As String
            Get
                Return Me._LOOKUPID
            End Get
            Set(ByVal Value As String)
                Me._LOOKUPID = Value
            End Set
        End Property
        Public Property OBJECTIVE() As String
            Get
                Return Me._OBJECTIVE
            End Get
            Set(ByVal Value As String)
                Me._OBJECTIVE = Value
            End Set
        End Property
        Public Property EXACTMATCHONLY() As Nullable(Of Boolean)
            Get
                Return Me._EXACTMATCHONLY
            End Get
            Set(ByVal Value As Nullable(Of Boolean))
                Me._EXACTMATCHONLY = Value
            End Set
        End Property
#End Region
#Region "Methods"
        Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim f As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

            f = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim v As Object = Nothing
            v = CONSTITUENTID
            f.SetValueIfNotNull("CONSTITUENTID", v)
            v = LOOKUPID
            f.SetValueIfNotNull("LOOKUPID", v)
            v = OBJECTIVE
            f.SetValueIfNotNull("OBJECTIVE", v)
            v = EXACTMATCHONLY
            f.SetValueIfNotNull("EXACTMATCHONLY", v)
            ' Returning Nothing here rather than an empty item means GetIDs below assigns Nothing
            ' to the request's Filter when every criterion is unset.
            If (f.Values Is Nothing OrElse f.Values.Count = 0) Then
                Return Nothing
            End If
            Return f
        End Function
#End Region
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class InteractionByLookupIDSearch
#Region "Fields"
        Private Shared ReadOnly _specId As Guid
#End Region
#Region "Constructors"
        ''' <summary>
        ''' The constructor is private; all use goes through the Shared members.
        ''' </summary>
        Private Sub New()
            MyBase.New
        End Sub
#End Region
#Region "Properties"
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property
#End Region
#Region "Methods"
        ''' <summary>
        ''' Exposed separately so a caller can change the request before passing it to the request
        ''' overload of GetIDs.
        ''' </summary>
        Public Shared Function CreateRequest( _
                    ByVal provider As DorveTecWebServiceProvider) As Sr.SearchListLoadRequest

            Return SearchListServices.CreateSearchListLoadRequest(provider, SpecId)
        End Function
        Public Shared Function GetIDs( _
                    ByVal provider As DorveTecWebServiceProvider, _
                    ByVal filter As InteractionByLookupIDSearchFilterData) As String()
            Dim r As Sr.SearchListLoadRequest

            r = CreateRequest(provider)
            ' Only a non-Nothing filter is converted. Otherwise the request goes out with whatever
            ' Filter CreateRequest gave it.
            If (Not filter Is Nothing) Then
                r.Filter = filter.BuildDataFormItemForFilter()
            End If
            Return GetIDs(provider, r)
        End Function
        ''' <summary>
        ''' Both GetIDs overloads end here, so any change to the request must be made before this
        ''' call.
        ''' </summary>
        Public Shared Function GetIDs( _
                    ByVal provider As DorveTecWebServiceProvider, _
                    ByVal request As Sr.SearchListLoadRequest) As String()

            Return SearchListServices.GetSearchResultIDs(provider, request)
        End Function
#End Region
    End Class

End Namespace
