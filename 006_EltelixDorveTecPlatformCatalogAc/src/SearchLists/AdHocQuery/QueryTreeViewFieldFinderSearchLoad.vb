' A search-list load activity that looks for a field in a query tree view. GetSearchListRows
' builds a new QueryTreeViewFieldFinderSearchFilterData and fills it from the bound arguments
' through AssignValuesToFilterData. It then asks QueryTreeViewFieldFinderSearch.GetIDs for
' matching IDs and returns them. The four InArgument properties are the only inputs, and each call
' starts from a fresh filter.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Namespace SearchLists.AdHocQuery
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "QueryTreeViewFieldFinderSearch (Load)")> _
<Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoadDesigner))> _
Public NotInheritable Class QueryTreeViewFieldFinderSearchLoad
    Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoad

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Query Tree View Field Finder Search"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Search a query tree view for a field that has the value input from the user."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return ""
        End Get
    End Property

    #Region "Properties"
    
    Public Property SEARCHSTRING As InArgument(Of String)
    
    Public Property NODEPATH As InArgument(Of String)
    
    Public Property DIRECTION As InArgument(Of Global.System.Nullable(Of Integer))
    
    Public Property MAXTREELEVEL As InArgument(Of Global.System.Nullable(Of Integer))
    
    #End Region
    
    ''' <summary>
    ''' The ID array is passed straight back from GetIDs, with no post-processing or null check.
    ''' </summary>
    Protected Overrides Function GetSearchListRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As String()
        Dim fd As new Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.AdHocQuery.QueryTreeViewFieldFinderSearchFilterData
        AssignValuesToFilterData(activityContext, fd)
        
        Dim ids As String()
        ids = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.AdHocQuery.QueryTreeViewFieldFinderSearch.GetIDs(provider, fd)
        Return ids
    End Function

    ''' <summary>
    ''' Each argument is copied only if an expression is bound to it. For example, binding
    ''' SEARCHSTRING and MAXTREELEVEL sets those two fields and leaves NODEPATH and DIRECTION as the
    ''' new filter object holds them.
    ''' </summary>
    Private Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.AdHocQuery.QueryTreeViewFieldFinderSearchFilterData)
        If (SEARCHSTRING.Expression IsNot Nothing) Then
            fd.SEARCHSTRING = SEARCHSTRING.Get(context)
        End If
        If (NODEPATH.Expression IsNot Nothing) Then
            fd.NODEPATH = NODEPATH.Get(context)
        End If
        ' DIRECTION and MAXTREELEVEL are nullable integers, so a bound expression that yields
        ' Nothing assigns Nothing. No range check on either value is made here.
        If (DIRECTION.Expression IsNot Nothing) Then
            fd.DIRECTION = DIRECTION.Get(context)
        End If
        If (MAXTREELEVEL.Expression IsNot Nothing) Then
            fd.MAXTREELEVEL = MAXTREELEVEL.Get(context)
        End If
    End Sub
End Class
End Namespace
