' Workflow activity that loads KPI Instance List rows. GetDataListRows evaluates FilterData in the
' activity context, passes that KPIInstanceListFilterData with the provider to
' KPIInstanceList.GetRows and returns the rows as received. The name, the description and the
' empty context record type are constants.
Namespace DataLists.TopLevel
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
     Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "KPIInstanceList (Load)"),  _
     Global.System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner))>  _
    Public NotInheritable Class KPIInstanceListLoad
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.KPIInstanceListRow)
        
        ''' <summary>
        ''' The activity forwards this object as given, so any field the caller leaves unset reaches
        ''' GetRows unset.
        ''' </summary>
        Public Property FilterData As Global.System.Activities.InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.KPIInstanceListFilterData)
        
        ''' <summary>
        ''' Each call makes one GetRows request, and this override keeps nothing between executions.
        ''' </summary>
        Protected Overrides Function GetDataListRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As Global.System.Activities.CodeActivityContext) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.KPIInstanceListRow()
            Dim filter As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.KPIInstanceListFilterData = Me.FilterData.Get(activityContext)
            Dim dataListRows As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.KPIInstanceListRow() = Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.KPIInstanceList.GetRows(provider, filter)
            ' The array is returned without copying, so the caller receives the same instance that
            ' GetRows produced.
            Return dataListRows
        End Function
        
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "KPI Instance List"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Returns the status of all KPIs for a given user."
            End Get
        End Property
        
        ''' <summary>
        ''' Returns an empty string constant, like the other Load activities here.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
        
    End Class

End Namespace
