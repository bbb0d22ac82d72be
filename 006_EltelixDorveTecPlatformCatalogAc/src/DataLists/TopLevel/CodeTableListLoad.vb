Option Strict On
Option Explicit On
Option Infer On

Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.TopLevel
    ''' <summary>Activity added to a sequence to load a datalist.</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
      "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", _
      "CodeTableList (Load)"), _
    System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class CodeTableListLoad
        Inherits DataListLoad(Of WebApiClient.DataLists.TopLevel.CodeTableListRow)

        ''' <summary>Gets rows of data from a datalist, using the data service provider, filter data, and activity context as inputs.</summary>
        Protected Overrides Function GetDataListRows(ByVal provider As Eltelix.DorveTec.WebApi.DorveTecWebServiceProvider, ByVal activityContext As System.Activities.CodeActivityContext) As WebApiClient.DataLists.TopLevel.CodeTableListRow()
            ' Read at execution, so the service sees the filter as FilterData holds it at that
            ' moment.
            Dim filter As WebApiClient.DataLists.TopLevel.CodeTableListFilterData = Me.FilterData.Get(activityContext)
            ' Only the provider and the filter go to GetRows. No context record is involved.
            Dim rows As WebApiClient.DataLists.TopLevel.CodeTableListRow() = WebApiClient.DataLists.TopLevel.CodeTableList.GetRows(provider, filter)
            ' The rows are handed back unchanged, with no sorting or trimming in this method.
            Return rows
        End Function

        Public Property FilterData As System.Activities.InArgument(Of WebApiClient.DataLists.TopLevel.CodeTableListFilterData)

        ''' <summary>Gets the catalog spec name for the activity that is logged with workflow instance tracking data when the activity is executing.</summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                ' This name is recorded with the workflow tracking data, so editing it changes
                ' what later runs log.
                Return "Code Table List"
            End Get
        End Property

        ''' <summary>Gets the catalog spec description for the activity that is logged with workflow instance tracking data when the activity is executing.</summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Lists all Code tables in the system."
            End Get
        End Property

        ''' <summary>Gets the catalog spec context record type for the activity that is logged with workflow instance tracking data when the activity is executing.</summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                ' Empty because the list is top-level and loaded without a context record.
                Return ""
            End Get
        End Property

    End Class

End Namespace
