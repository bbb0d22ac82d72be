Option Strict On
Option Explicit On
Option Infer On

Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.TopLevel
    ''' <summary>Activity added to a sequence to load a datalist.</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
      "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", _
      "CatalogSingleItemDataList (Load)"), _
    System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class CatalogSingleItemDataListLoad
        Inherits DataListLoad(Of WebApiClient.DataLists.TopLevel.CatalogSingleItemDataListRow)

        ''' <summary>Gets rows of data from a datalist, using the data service provider, filter data, and activity context as inputs.</summary>
        Protected Overrides Function GetDataListRows(ByVal provider As Eltelix.DorveTec.WebApi.DorveTecWebServiceProvider, ByVal activityContext As System.Activities.CodeActivityContext) As WebApiClient.DataLists.TopLevel.CatalogSingleItemDataListRow()
            ' The filter comes from FilterData as it stands when the activity executes.
            Dim filter As WebApiClient.DataLists.TopLevel.CatalogSingleItemDataListFilterData = Me.FilterData.Get(activityContext)
            ' Only the provider and the filter are sent. No context record is passed.
            Dim rows As WebApiClient.DataLists.TopLevel.CatalogSingleItemDataListRow() = WebApiClient.DataLists.TopLevel.CatalogSingleItemDataList.GetRows(provider, filter)
            ' The return type is an array even though the list names a single item, so callers
            ' index into it rather than receive one row.
            Return rows
        End Function

        Public Property FilterData As System.Activities.InArgument(Of WebApiClient.DataLists.TopLevel.CatalogSingleItemDataListFilterData)

        ''' <summary>Gets the catalog spec name for the activity that is logged with workflow instance tracking data when the activity is executing.</summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "CatalogSingleItem Data List"
            End Get
        End Property

        ''' <summary>Gets the catalog spec description for the activity that is logged with workflow instance tracking data when the activity is executing.</summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                ' This description is logged with the tracking data for each execution.
                Return "Returns the catalog item that meets the data list criteria."
            End Get
        End Property

        ''' <summary>Gets the catalog spec context record type for the activity that is logged with workflow instance tracking data when the activity is executing.</summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                ' Empty, matching the record-free call to GetRows above.
                Return ""
            End Get
        End Property

    End Class

End Namespace
