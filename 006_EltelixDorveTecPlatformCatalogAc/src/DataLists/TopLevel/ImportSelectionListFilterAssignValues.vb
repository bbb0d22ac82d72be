' Fills an ImportSelectionListFilterData object from five optional workflow arguments: a name, a
' record type ID, a query category code ID, a show-only-mine flag and a site filter mode. Each
' argument is checked and copied on its own, so any subset may be bound while the rest of fd stays
' as it was.
Namespace DataLists.TopLevel
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
     Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ImportSelectionList (Filter Assign Values)")>  _
    Public NotInheritable Class ImportSelectionListFilterAssignValues
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListFilterAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.ImportSelectionListFilterData)
        
        Public Property NAME As Global.System.Activities.InArgument(Of String)
        
        ''' <summary>
        ''' Nullable Guid, so a bound expression may yield Nothing on purpose.
        ''' </summary>
        Public Property RECORDTYPEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        Public Property QUERYCATEGORYCODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        Public Property ONLYSHOWMYSELECTIONS As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
        
        Public Property SITEFILTERMODE As Global.System.Activities.InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.ImportSelectionListFilterData.SITEFILTERMODEVALUES)
        
        Protected Overrides Sub AssignValuesToFilterData(ByVal context As Global.System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.ImportSelectionListFilterData)
            ' Example: with only NAME and ONLYSHOWMYSELECTIONS bound, the first and fourth blocks
            ' write to fd and the other three are skipped. RECORDTYPEID, QUERYCATEGORYCODEID and
            ' SITEFILTERMODE stay unchanged.
            If Me.NAME.Expression IsNot Nothing Then
                fd.NAME = Me.NAME.Get(context)
            End If
            ' A bound RECORDTYPEID that evaluates to Nothing still runs this assignment and sets
            ' fd.RECORDTYPEID to Nothing.
            If Me.RECORDTYPEID.Expression IsNot Nothing Then
                fd.RECORDTYPEID = Me.RECORDTYPEID.Get(context)
            End If
            If Me.QUERYCATEGORYCODEID.Expression IsNot Nothing Then
                fd.QUERYCATEGORYCODEID = Me.QUERYCATEGORYCODEID.Get(context)
            End If
            If Me.ONLYSHOWMYSELECTIONS.Expression IsNot Nothing Then
                fd.ONLYSHOWMYSELECTIONS = Me.ONLYSHOWMYSELECTIONS.Get(context)
            End If
            If Me.SITEFILTERMODE.Expression IsNot Nothing Then
                fd.SITEFILTERMODE = Me.SITEFILTERMODE.Get(context)
            End If
        End Sub
        
    End Class

End Namespace
