' Defines two workflow activities that each run a catalog data list search and return the matching
' row ID strings. For each one, GetSearchListRows creates new filter data and fills it through
' AssignValuesToFilterData from the input arguments that have a bound expression. It then calls
' the client's GetIDs with the provider and that filter and returns its result as is. Nothing is
' shared between the two classes or kept between runs.
#Region "Imports"

Imports System.Activities
Imports System.ComponentModel.Design

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists

#End Region
Namespace SearchLists.DataList

    ''' <summary>
    ''' Activity for the data list search whose description limits results to lists the current user
    ''' has rights to; its only input is NAME.
    ''' </summary>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), _
        "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "DataListForAppUserSearch (Load)"), _
    System.ComponentModel.DesignerAttribute(GetType(SearchListLoadDesigner)), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class DataListForAppUserSearchLoad
        Inherits SearchListLoad

        #Region "CREATE Properties List"
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Data List for App User Search"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Returns a list of data lists matching the specified criteria and to which the current user has rights."
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ""
            End Get
        End Property
        ''' <summary>
        ''' The single filter input: when it is left unbound, the search runs with the filter object
        ''' exactly as constructed.
        ''' </summary>
        Public Property NAME As System.Activities.InArgument(Of String)
        #End Region

        #Region "CREATE Internal Filter Data"
        'call the search to load the IDs
        Protected Overrides Function GetSearchListRows(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As String()
            ' Built fresh each time so one execution's NAME never leaks into the next.
            Dim fd As New Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.DataList.DataListForAppUserSearchFilterData
            AssignValuesToFilterData(activityContext, fd)

            Dim rows As String()
            rows = Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.DataList.DataListForAppUserSearch.GetIDs(provider, fd)
            Return rows
        End Function

        Private Sub AssignValuesToFilterData(context As System.Activities.CodeActivityContext, fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.DataList.DataListForAppUserSearchFilterData)
            ' If NAME is bound to an expression yielding "Gift", fd.NAME becomes "Gift" before
            ' GetIDs runs; if unbound, fd.NAME is never assigned here.
            If (Me.NAME.Expression IsNot Nothing) Then
                fd.NAME = Me.NAME.Get(context)
            End If 
        End Sub
        #End Region

    End Class

    ''' <summary>
    ''' Activity for the general data list search, with four optional filter inputs copied the same
    ''' way.
    ''' </summary>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), _
        "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "DataListSearch (Load)"), _
    System.ComponentModel.DesignerAttribute(GetType(SearchListLoadDesigner)), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class DataListSearchLoad
        Inherits SearchListLoad

        #Region "CREATE Properties List"
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Data List Search"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Search screen for finding data lists."
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ""
            End Get
        End Property
        Public Property NAME As System.Activities.InArgument(Of String)
        ''' <summary>
        ''' RECORDTYPE is a String here, while DataFormInstanceSearchLoad takes a nullable Guid
        ''' under the same name.
        ''' </summary>
        Public Property RECORDTYPE As System.Activities.InArgument(Of String)
        Public Property ONLYLOADED As System.Activities.InArgument(Of System.Nullable(Of Boolean))
        ''' <summary>
        ''' Like ONLYLOADED, a nullable Boolean, so a bound expression can pass True, False or
        ''' Nothing through to the filter.
        ''' </summary>
        Public Property ISNAVIGATIONTREELISTSEARCH As System.Activities.InArgument(Of System.Nullable(Of Boolean))
        #End Region

        #Region "CREATE Internal Filter Data"
        'call the search to load the IDs
        Protected Overrides Function GetSearchListRows(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, activityContext As System.Activities.CodeActivityContext) As String()
            Dim fd As New Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.DataList.DataListSearchFilterData
            AssignValuesToFilterData(activityContext, fd)

            Dim rows As String()
            ' GetIDs sees only the fields set in AssignValuesToFilterData, so that method must run
            ' first.
            rows = Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.DataList.DataListSearch.GetIDs(provider, fd)
            Return rows
        End Function

        Private Sub AssignValuesToFilterData(context As System.Activities.CodeActivityContext, fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.DataList.DataListSearchFilterData)
            If (Me.NAME.Expression IsNot Nothing) Then
                fd.NAME = Me.NAME.Get(context)
            End If 
            If (Me.RECORDTYPE.Expression IsNot Nothing) Then
                fd.RECORDTYPE = Me.RECORDTYPE.Get(context)
            End If 
            If (Me.ONLYLOADED.Expression IsNot Nothing) Then
                fd.ONLYLOADED = Me.ONLYLOADED.Get(context)
            End If 
            If (Me.ISNAVIGATIONTREELISTSEARCH.Expression IsNot Nothing) Then
                fd.ISNAVIGATIONTREELISTSEARCH = Me.ISNAVIGATIONTREELISTSEARCH.Get(context)
            End If 
        End Sub
        #End Region

    End Class


End Namespace
