' Provides workflow activities that fetch selections by record type and group name.
' SelectionsByGroupNameDataListFilterAssignValues copies RECORDTYPEID and GROUPNAME from bound
' workflow inputs into a SelectionsByGroupNameDataListFilterData.
' SelectionsByGroupNameDataListLoad passes such a filter object, with the service provider, to
' SelectionsByGroupNameDataList.GetRows and returns the row array. When a workflow connects the
' two, the filter object is the only state they share.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.TopLevel
<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner)), _
 Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "SelectionsByGroupNameDataList (Load)"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class SelectionsByGroupNameDataListLoad
    Inherits DataListLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SelectionsByGroupNameDataListRow)

    ''' <summary>
    ''' GetDataListRows resolves this filter and passes it to GetRows without this class changing
    ''' any of its fields.
    ''' </summary>
    Public Property FilterData() As System.Activities.InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SelectionsByGroupNameDataListFilterData)


    ''' <summary>
    ''' The method works in two steps, in order: read the filter from the activity context, then
    ''' query. The resulting array is returned without further processing here.
    ''' </summary>
    Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SelectionsByGroupNameDataListRow()
        Dim fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SelectionsByGroupNameDataListFilterData
        Dim results As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SelectionsByGroupNameDataListRow()

        fd = Me.FilterData.Get(activityContext)
        results = Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SelectionsByGroupNameDataList.GetRows(provider, fd)
        Return results
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Selections By Group Name Data List"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Retrieves the selections for the given record type and group name."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return ""
        End Get
    End Property

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "SelectionsByGroupNameDataList (Filter Assign Values)")> _
Public NotInheritable Class SelectionsByGroupNameDataListFilterAssignValues
    Inherits DataListFilterAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SelectionsByGroupNameDataListFilterData)

    Public Property RECORDTYPEID() As InArgument(Of System.Nullable(Of Guid))

    Public Property GROUPNAME() As InArgument(Of String)


    ''' <summary>
    ''' Each field is written only when its argument carries an expression. For example, binding
    ''' only GROUPNAME sets fd.GROUPNAME and keeps fd.RECORDTYPEID as it was, while binding
    ''' RECORDTYPEID to an expression that yields Nothing clears that field.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SelectionsByGroupNameDataListFilterData)
        If (Not (Me.RECORDTYPEID.Expression Is Nothing)) Then
            fd.RECORDTYPEID = Me.RECORDTYPEID.Get(context)
        End If
        ' GROUPNAME is a String. A bound expression that yields Nothing therefore stores Nothing,
        ' which is not the same as leaving the argument unbound and keeping the old value.
        If (Not (Me.GROUPNAME.Expression Is Nothing)) Then
            fd.GROUPNAME = Me.GROUPNAME.Get(context)
        End If
    End Sub
End Class
End Namespace
