' Workflow activity that loads KPI Goal Summary Data List rows. GetDataListRows gets the
' KPIGoalSummaryDataListFilterData from FilterData; this is the same type that
' KPIGoalSummaryDataListFilterAssignValues fills. It passes that object with the provider to
' KPIGoalSummaryDataList.GetRows and returns the array untouched. Fixed strings supply the catalog
' name and description, and the context record type is a constant empty string.
Namespace DataLists.TopLevel
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
     Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "KPIGoalSummaryDataList (Load)"),  _
     Global.System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner))>  _
    Public NotInheritable Class KPIGoalSummaryDataListLoad
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.KPIGoalSummaryDataListRow)
        
        ''' <summary>
        ''' The date range, the row cap and the context record values all travel inside this single
        ''' object rather than as separate arguments.
        ''' </summary>
        Public Property FilterData As Global.System.Activities.InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.KPIGoalSummaryDataListFilterData)
        
        ''' <summary>
        ''' The provider and the context come from the caller; this override only reads the filter
        ''' and forwards the call.
        ''' </summary>
        Protected Overrides Function GetDataListRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As Global.System.Activities.CodeActivityContext) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.KPIGoalSummaryDataListRow()
            Dim filter As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.KPIGoalSummaryDataListFilterData = Me.FilterData.Get(activityContext)
            Dim dataListRows As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.KPIGoalSummaryDataListRow() = Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.KPIGoalSummaryDataList.GetRows(provider, filter)
            Return dataListRows
        End Function
        
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "KPI Goal Summary Data List"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Returns the status of various KPI goals."
            End Get
        End Property
        
        ''' <summary>
        ''' Empty constant, even though the filter object itself carries CONTEXTRECORDTYPE and
        ''' CONTEXTRECORDID values.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
        
    End Class

End Namespace
