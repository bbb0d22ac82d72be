Option Strict On
Option Explicit On
Option Infer On

Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.TopLevel
    ''' <summary>Activity added to a sequence to load a datalist.</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
      "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", _
      "CatalogBrowserList (Load)"), _
    System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class CatalogBrowserListLoad
        Inherits DataListLoad(Of WebApiClient.DataLists.TopLevel.CatalogBrowserListRow)

        ''' <summary>Gets rows of data from a datalist, using the data service provider, filter data, and activity context as inputs.</summary>
        Protected Overrides Function GetDataListRows(ByVal provider As Eltelix.DorveTec.WebApi.DorveTecWebServiceProvider, ByVal activityContext As System.Activities.CodeActivityContext) As WebApiClient.DataLists.TopLevel.CatalogBrowserListRow()
            ' FilterData is read at execution, so its value at that moment is what the service
            ' sees.
            Dim filter As WebApiClient.DataLists.TopLevel.CatalogBrowserListFilterData = Me.FilterData.Get(activityContext)
            ' The call receives only the provider and the filter. No context record is sent.
            Dim rows As WebApiClient.DataLists.TopLevel.CatalogBrowserListRow() = WebApiClient.DataLists.TopLevel.CatalogBrowserList.GetRows(provider, filter)
            ' Rows come back as GetRows returned them. This method adds no filtering, sorting or
            ' paging.
            Return rows
        End Function

        Public Property FilterData As System.Activities.InArgument(Of WebApiClient.DataLists.TopLevel.CatalogBrowserListFilterData)

        ''' <summary>Gets the catalog spec name for the activity that is logged with workflow instance tracking data when the activity is executing.</summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                ' This text is logged with the tracking data, so changing it changes the name
                ' shown for later runs.
                Return "Catalog Browser List"
            End Get
        End Property

        ''' <summary>Gets the catalog spec description for the activity that is logged with workflow instance tracking data when the activity is executing.</summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Displays a list of the available catalog items in the system."
            End Get
        End Property

        ''' <summary>Gets the catalog spec context record type for the activity that is logged with workflow instance tracking data when the activity is executing.</summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                ' Empty, consistent with the record-free GetRows call above.
                Return ""
            End Get
        End Property

    End Class

End Namespace
