' Provides workflow activities that load selections by query folder.
' SelectionsByQueryFolderDataListFilterAssignValues fills a
' SelectionsByQueryFolderDataListFilterData from up to three Guid inputs, FOLDERID, RECORDTYPEID
' and IDSETTOEXCLUDE, and writes each one only when it is bound.
' SelectionsByQueryFolderDataListLoad reads such a filter through FilterData, hands it with the
' service provider to SelectionsByQueryFolderDataList.GetRows and returns the resulting row array.
' Its name, description and context record type are constant strings.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.TopLevel
<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner)), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "SelectionsByQueryFolderDataList (Load)")> _
Public NotInheritable Class SelectionsByQueryFolderDataListLoad
    Inherits DataListLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SelectionsByQueryFolderDataListRow)

    ''' <summary>
    ''' Supplies the filter for each run. This class reads it once per call and sets none of its
    ''' fields.
    ''' </summary>
    Public Property FilterData() As System.Activities.InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SelectionsByQueryFolderDataListFilterData)


    ''' <summary>
    ''' The row array is exactly what GetRows returns for this provider and filter; no paging or
    ''' sorting is added here.
    ''' </summary>
    Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SelectionsByQueryFolderDataListRow()
        Dim fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SelectionsByQueryFolderDataListFilterData
        Dim results As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SelectionsByQueryFolderDataListRow()

        fd = Me.FilterData.Get(activityContext)
        results = Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SelectionsByQueryFolderDataList.GetRows(provider, fd)
        Return results
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Selections By Query Folder Data List"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Retrieves the selections for the given query folder."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return ""
        End Get
    End Property

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "SelectionsByQueryFolderDataList (Filter Assign Values)")> _
Public NotInheritable Class SelectionsByQueryFolderDataListFilterAssignValues
    Inherits DataListFilterAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SelectionsByQueryFolderDataListFilterData)

    ''' <summary>
    ''' All three inputs are Nullable(Of Guid), so a bound expression can yield Nothing and clear
    ''' its field.
    ''' </summary>
    Public Property FOLDERID() As InArgument(Of System.Nullable(Of Guid))

    Public Property RECORDTYPEID() As InArgument(Of System.Nullable(Of Guid))

    Public Property IDSETTOEXCLUDE() As InArgument(Of System.Nullable(Of Guid))


    ''' <summary>
    ''' Each field is guarded by its own Expression check and set on its own, so any subset of the
    ''' three inputs may be bound. For example, with FOLDERID and IDSETTOEXCLUDE bound and
    ''' RECORDTYPEID unbound, the first and third fields take the evaluated values and
    ''' fd.RECORDTYPEID keeps the value it already held.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SelectionsByQueryFolderDataListFilterData)
        If (Not (Me.FOLDERID.Expression Is Nothing)) Then
            fd.FOLDERID = Me.FOLDERID.Get(context)
        End If
        If (Not (Me.RECORDTYPEID.Expression Is Nothing)) Then
            fd.RECORDTYPEID = Me.RECORDTYPEID.Get(context)
        End If
        If (Not (Me.IDSETTOEXCLUDE.Expression Is Nothing)) Then
            fd.IDSETTOEXCLUDE = Me.IDSETTOEXCLUDE.Get(context)
        End If
    End Sub
End Class
End Namespace
