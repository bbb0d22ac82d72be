Option Strict On
Option Explicit On
Option Infer On

Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.TopLevel
    ''' <summary>Activity added to a sequence to load a datalist.</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
      "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", _
      "CatalogItemDataList (Load)"), _
    System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class CatalogItemDataListLoad
        Inherits DataListLoad(Of WebApiClient.DataLists.TopLevel.CatalogItemDataListRow)

        ''' <summary>Gets rows of data from a datalist, using the data service provider, filter data, and activity context as inputs.</summary>
        Protected Overrides Function GetDataListRows(ByVal provider As Eltelix.DorveTec.WebApi.DorveTecWebServiceProvider, ByVal activityContext As System.Activities.CodeActivityContext) As WebApiClient.DataLists.TopLevel.CatalogItemDataListRow()
            ' Read at execution time, so whatever the workflow has placed in FilterData by then is
            ' what gets sent.
            Dim filter As WebApiClient.DataLists.TopLevel.CatalogItemDataListFilterData = Me.FilterData.Get(activityContext)
            ' There is one service call per execution, made with just the provider and the filter.
            Dim rows As WebApiClient.DataLists.TopLevel.CatalogItemDataListRow() = WebApiClient.DataLists.TopLevel.CatalogItemDataList.GetRows(provider, filter)
            ' Returned untouched. Any further narrowing of the rows is left to the caller.
            Return rows
        End Function

        Public Property FilterData As System.Activities.InArgument(Of WebApiClient.DataLists.TopLevel.CatalogItemDataListFilterData)

        ''' <summary>Gets the catalog spec name for the activity that is logged with workflow instance tracking data when the activity is executing.</summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                ' Tracking text logged while the activity runs. The spacing is kept as written.
                Return "CatalogItem Data List"
            End Get
        End Property

        ''' <summary>Gets the catalog spec description for the activity that is logged with workflow instance tracking data when the activity is executing.</summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Returns the catalog items that meet the data list criteria."
            End Get
        End Property

        ''' <summary>Gets the catalog spec context record type for the activity that is logged with workflow instance tracking data when the activity is executing.</summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                ' Empty, since no context record goes with the request.
                Return ""
            End Get
        End Property

    End Class

End Namespace
