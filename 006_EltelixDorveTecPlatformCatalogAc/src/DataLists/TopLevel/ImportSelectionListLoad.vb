' Workflow activity that loads Import Selection List rows. GetDataListRows reads the
' ImportSelectionListFilterData bound to FilterData, passes it with the provider to
' ImportSelectionList.GetRows and returns the resulting array unchanged. The filter type matches
' the one that ImportSelectionListFilterAssignValues fills. The name, the description and an empty
' context record type are returned as constants.
Namespace DataLists.TopLevel
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
     Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ImportSelectionList (Load)"),  _
     Global.System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoadDesigner))>  _
    Public NotInheritable Class ImportSelectionListLoad
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.DataListLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.ImportSelectionListRow)
        
        ''' <summary>
        ''' Any filter restriction comes only from this object; the activity adds no conditions of
        ''' its own.
        ''' </summary>
        Public Property FilterData As Global.System.Activities.InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.ImportSelectionListFilterData)
        
        ''' <summary>
        ''' The provider is neither created nor disposed here; it is passed straight through to
        ''' GetRows.
        ''' </summary>
        Protected Overrides Function GetDataListRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As Global.System.Activities.CodeActivityContext) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.ImportSelectionListRow()
            Dim filter As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.ImportSelectionListFilterData = Me.FilterData.Get(activityContext)
            Dim dataListRows As Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.ImportSelectionListRow() = Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel.ImportSelectionList.GetRows(provider, filter)
            Return dataListRows
        End Function
        
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Import Selection List"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "List of all import selections."
            End Get
        End Property
        
        ''' <summary>
        ''' Returns a constant empty string, while the name and description above return text.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
        
    End Class

End Namespace
