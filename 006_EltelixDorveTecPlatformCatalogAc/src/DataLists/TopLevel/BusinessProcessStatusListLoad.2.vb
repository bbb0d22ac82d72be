Option Strict On
Option Explicit On
Option Infer On

Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.TopLevel
    ''' <summary>Activity added to a sequence to load a datalist.</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
      "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", _
      "BusinessProcessStatusList (Load)"), _
    System.ComponentModel.Designer(GetType(DataListLoadDesigner))> _
    Public NotInheritable Class BusinessProcessStatusListLoad
        Inherits DataListLoad(Of WebApiClient.DataLists.TopLevel.BusinessProcessStatusListRow)

        ''' <summary>Gets rows of data from a datalist, using the data service provider, filter data, and activity context as inputs.</summary>
        Protected Overrides Function GetDataListRows(ByVal provider As Eltelix.DorveTec.WebApi.DorveTecWebServiceProvider, ByVal activityContext As System.Activities.CodeActivityContext) As WebApiClient.DataLists.TopLevel.BusinessProcessStatusListRow()
            ' The filter is read when the activity executes, so the service gets whatever
            ' FilterData holds at that moment.
            Dim filter As WebApiClient.DataLists.TopLevel.BusinessProcessStatusListFilterData = Me.FilterData.Get(activityContext)
            ' Only the provider and the filter go to the service. No context record is passed,
            ' which matches the empty CatalogSpecContextRecordType below.
            Dim rows As WebApiClient.DataLists.TopLevel.BusinessProcessStatusListRow() = WebApiClient.DataLists.TopLevel.BusinessProcessStatusList.GetRows(provider, filter)
            ' The array is returned exactly as GetRows gave it, with no filtering, sorting or
            ' copying here.
            Return rows
        End Function

        Public Property FilterData As System.Activities.InArgument(Of WebApiClient.DataLists.TopLevel.BusinessProcessStatusListFilterData)

        ''' <summary>Gets the catalog spec name for the activity that is logged with workflow instance tracking data when the activity is executing.</summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Business Process Status List"
            End Get
        End Property

        ''' <summary>Gets the catalog spec description for the activity that is logged with workflow instance tracking data when the activity is executing.</summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                ' Logged verbatim with the <br> tags included. Keep the markup if the text is
                ' edited.
                Return "Returns a list of Business Process Instances and their status.<br>Can be used to display the progress of the business process.<br>Can be used to retrive the errors produced by the business process."
            End Get
        End Property

        ''' <summary>Gets the catalog spec context record type for the activity that is logged with workflow instance tracking data when the activity is executing.</summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                ' Empty because this top-level list is loaded without any context record.
                Return ""
            End Get
        End Property

    End Class

End Namespace
