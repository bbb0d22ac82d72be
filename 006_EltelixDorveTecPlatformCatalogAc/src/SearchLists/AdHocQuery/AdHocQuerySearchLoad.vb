' A search-list load activity for ad-hoc queries. GetSearchListRows creates a new
' AdHocQuerySearchFilterData, and AssignValuesToFilterData copies each bound workflow argument
' into it. The filled filter then goes, with the provider, to AdHocQuerySearch.GetIDs, and the
' resulting ID strings are returned. The five InArgument properties are the only inputs. A fresh
' filter object on each call means no values carry over between runs.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Namespace SearchLists.AdHocQuery
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.searchlistspecToolbox.png", "AdHocQuerySearch (Load)")> _
<Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoadDesigner))> _
Public NotInheritable Class AdHocQuerySearchLoad
    Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.SearchListLoad

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Ad-hoc Query Search"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Search form for ad-hoc queries."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return ""
        End Get
    End Property

    #Region "Properties"
    
    Public Property NAME As InArgument(Of String)
    
    Public Property RECORDTYPEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
    
    Public Property EXACTMATCHONLY As InArgument(Of Global.System.Nullable(Of Boolean))
    
    Public Property RECORDTYPES As InArgument(Of String)
    
    Public Property QUERYVIEWCATALOGIDS As InArgument(Of String)
    
    #End Region
    
    ''' <summary>
    ''' The array from GetIDs is returned unchanged. Nothing here filters it, sorts it or checks it
    ''' for Nothing.
    ''' </summary>
    Protected Overrides Function GetSearchListRows(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As String()
        Dim fd As new Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.AdHocQuery.AdHocQuerySearchFilterData
        AssignValuesToFilterData(activityContext, fd)
        
        Dim ids As String()
        ids = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.AdHocQuery.AdHocQuerySearch.GetIDs(provider, fd)
        Return ids
    End Function

    ''' <summary>
    ''' An argument is copied only when an expression is bound to it. For example, if only NAME and
    ''' EXACTMATCHONLY are set, fd receives those two values. RECORDTYPEID, RECORDTYPES and
    ''' QUERYVIEWCATALOGIDS keep whatever the new filter object started with.
    ''' </summary>
    Private Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.SearchLists.AdHocQuery.AdHocQuerySearchFilterData)
        If (NAME.Expression IsNot Nothing) Then
            fd.NAME = NAME.Get(context)
        End If
        ' A bound expression that evaluates to Nothing still overwrites the nullable field with
        ' Nothing. This differs from leaving the argument unbound.
        If (RECORDTYPEID.Expression IsNot Nothing) Then
            fd.RECORDTYPEID = RECORDTYPEID.Get(context)
        End If
        If (EXACTMATCHONLY.Expression IsNot Nothing) Then
            fd.EXACTMATCHONLY = EXACTMATCHONLY.Get(context)
        End If
        If (RECORDTYPES.Expression IsNot Nothing) Then
            fd.RECORDTYPES = RECORDTYPES.Get(context)
        End If
        If (QUERYVIEWCATALOGIDS.Expression IsNot Nothing) Then
            fd.QUERYVIEWCATALOGIDS = QUERYVIEWCATALOGIDS.Get(context)
        End If
    End Sub
End Class
End Namespace
