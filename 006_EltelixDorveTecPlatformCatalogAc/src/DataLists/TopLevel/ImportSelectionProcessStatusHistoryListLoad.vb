' Workflow activity that returns rows of the Import Selection Process Status History List. When it
' runs, GetDataListRows evaluates FilterData in the given context, calls
' ImportSelectionProcessStatusHistoryList.GetRows with that filter and the provider, and returns
' the array directly. The filter data type is the one into which
' ImportSelectionProcessStatusHistoryListFilterAssignValues writes its StatusCode. The CatalogSpec
' properties return fixed strings.
Namespace DataLists.TopLevel
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
     Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ImportSelectionProcessStatusHistoryList (Load)"),  _
     Global.System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner))>  _
    Public NotInheritable Class ImportSelectionProcessStatusHistoryListLoad
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.ImportSelectionProcessStatusHistoryListRow)
        
        ''' <summary>
        ''' The activity exposes no per-field arguments; every filter value arrives inside this one
        ''' object.
        ''' </summary>
        Public Property FilterData As Global.System.Activities.InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.ImportSelectionProcessStatusHistoryListFilterData)
        
        Protected Overrides Function GetDataListRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As Global.System.Activities.CodeActivityContext) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.ImportSelectionProcessStatusHistoryListRow()
            ' Get is evaluated against activityContext, so it reflects the argument's value for
            ' this execution only.
            Dim filter As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.ImportSelectionProcessStatusHistoryListFilterData = Me.FilterData.Get(activityContext)
            ' Whatever GetRows returns, including an empty array, is passed back without further
            ' handling.
            Dim dataListRows As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.ImportSelectionProcessStatusHistoryListRow() = Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.ImportSelectionProcessStatusHistoryList.GetRows(provider, filter)
            Return dataListRows
        End Function
        
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Import Selection Process Status History List"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Returns a status list for an import selection process."
            End Get
        End Property
        
        ''' <summary>
        ''' Constant empty string; only the name and description above hold text.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
        
    End Class

End Namespace
