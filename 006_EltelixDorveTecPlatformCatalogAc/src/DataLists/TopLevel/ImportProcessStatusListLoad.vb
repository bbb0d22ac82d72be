' Workflow activity that loads the Import Process Status List rows. GetDataListRows evaluates the
' FilterData argument in the current activity context. It passes that value, together with the web
' service provider it receives, to ImportProcessStatusList.GetRows and returns the resulting array
' as is. Its filter type is the same ImportProcessStatusListFilterData that
' ImportProcessStatusListFilterAssignValues fills, and the three CatalogSpec properties supply
' fixed descriptive text.
Namespace DataLists.TopLevel
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
     Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ImportProcessStatusList (Load)"),  _
     Global.System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner))>  _
    Public NotInheritable Class ImportProcessStatusListLoad
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.ImportProcessStatusListRow)
        
        ''' <summary>
        ''' Evaluated inside an activity context and read once for each GetDataListRows call.
        ''' </summary>
        Public Property FilterData As Global.System.Activities.InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.ImportProcessStatusListFilterData)
        
        ''' <summary>
        ''' No filtering, sorting or copying happens here; the caller gets exactly the array that
        ''' GetRows returns.
        ''' </summary>
        Protected Overrides Function GetDataListRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As Global.System.Activities.CodeActivityContext) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.ImportProcessStatusListRow()
            Dim filter As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.ImportProcessStatusListFilterData = Me.FilterData.Get(activityContext)
            Dim dataListRows As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.ImportProcessStatusListRow() = Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.ImportProcessStatusList.GetRows(provider, filter)
            Return dataListRows
        End Function
        
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Import Process Status List"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Returns a status list for the import business process."
            End Get
        End Property
        
        ''' <summary>
        ''' Fixed empty string, unlike the name and description, which carry text.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
        
    End Class

End Namespace
