' Supplies the load and filter-assign workflow activities for the selection list.
' SelectionListFilterAssignValues moves up to seven workflow inputs into a
' SelectionListFilterData: a name, a record type, three further Boolean flags, a site filter mode
' and an inactive switch. It skips any input that has no bound expression. SelectionListLoad takes
' a filter object through FilterData, calls SelectionList.GetRows with that filter and the service
' provider, and returns the resulting array. Its metadata properties are constants.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.TopLevel
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "SelectionList (Load)"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner))> _
Public NotInheritable Class SelectionListLoad
    Inherits DataListLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SelectionListRow)

    ''' <summary>
    ''' Must resolve to the filter the workflow built, because the load adds nothing to it before
    ''' the call.
    ''' </summary>
    Public Property FilterData() As System.Activities.InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SelectionListFilterData)


    ''' <summary>
    ''' Control path: resolve FilterData in the current context, then hand it with the provider to
    ''' GetRows. Nothing else in this class shapes the rows.
    ''' </summary>
    Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SelectionListRow()
        Dim fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SelectionListFilterData
        Dim results As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SelectionListRow()

        fd = Me.FilterData.Get(activityContext)
        results = Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SelectionList.GetRows(provider, fd)
        Return results
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Selection List"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "List of all Selections"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return ""
        End Get
    End Property

End Class

''' <summary>
''' Unlike the load activity, this class has no Designer attribute, and it shows the assign icon in
''' the toolbox.
''' </summary>
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "SelectionList (Filter Assign Values)"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class SelectionListFilterAssignValues
    Inherits DataListFilterAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SelectionListFilterData)

    Public Property NAME() As InArgument(Of String)

    Public Property RECORDTYPEID() As InArgument(Of System.Nullable(Of Guid))

    Public Property ADHOC() As InArgument(Of System.Nullable(Of Boolean))

    Public Property SMART() As InArgument(Of System.Nullable(Of Boolean))

    Public Property OTHER() As InArgument(Of System.Nullable(Of Boolean))

    ''' <summary>
    ''' This input is typed by SITEFILTERMODEVALUES, which is nested in the filter class, rather
    ''' than by Nullable like the Boolean inputs. That makes it the only input here whose type comes
    ''' from the filter class itself.
    ''' </summary>
    Public Property SITEFILTERMODE() As InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SelectionListFilterData.SITEFILTERMODEVALUES)

    Public Property INCLUDEINACTIVE() As InArgument(Of System.Nullable(Of Boolean))


    ''' <summary>
    ''' The seven checks are independent; none of them reads another field, so their order does not
    ''' change the result. A bound input whose expression yields Nothing clears its field, while an
    ''' unbound input leaves its field untouched. For example, binding only INCLUDEINACTIVE to True
    ''' sets that flag and keeps NAME, RECORDTYPEID and the other fields as they were.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.SelectionListFilterData)
        If (Not (Me.NAME.Expression Is Nothing)) Then
            fd.NAME = Me.NAME.Get(context)
        End If
        If (Not (Me.RECORDTYPEID.Expression Is Nothing)) Then
            fd.RECORDTYPEID = Me.RECORDTYPEID.Get(context)
        End If
        If (Not (Me.ADHOC.Expression Is Nothing)) Then
            fd.ADHOC = Me.ADHOC.Get(context)
        End If
        If (Not (Me.SMART.Expression Is Nothing)) Then
            fd.SMART = Me.SMART.Get(context)
        End If
        If (Not (Me.OTHER.Expression Is Nothing)) Then
            fd.OTHER = Me.OTHER.Get(context)
        End If
        If (Not (Me.SITEFILTERMODE.Expression Is Nothing)) Then
            fd.SITEFILTERMODE = Me.SITEFILTERMODE.Get(context)
        End If
        If (Not (Me.INCLUDEINACTIVE.Expression Is Nothing)) Then
            fd.INCLUDEINACTIVE = Me.INCLUDEINACTIVE.Get(context)
        End If
    End Sub
End Class
End Namespace
