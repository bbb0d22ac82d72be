' Workflow activity that loads rows from ConstituentProfileDashboardEducationalHistoryDatalist.
' The filter comes in through FilterData as a
' ConstituentProfileDashboardEducationalHistoryDatalistFilterData, which the matching Filter
' Assign Values activity can fill. GetDataListRows reads it from the activity context, passes it
' with the supplied provider to GetRows, and returns the result directly. The description and the
' other catalog properties are constant text and do not change which rows come back.
Option Strict On

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.WebAPI
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.TopLevel

    ''' <summary>
    '''This datalist returns a constituent's organization relationships that are used by the constituent profile dashboard.
    ''' </summary>
    <ActivityToolboxInfoAttribute( _
    GetType(ActivityToolboxInfoAttribute), _
    "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", _
    "ConstituentProfileDashboardEducationalHistoryDatalist (Load)" _
    )> _
    <Designer(GetType(DataListLoadDesigner))> _
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentProfileDashboardEducationalHistoryDatalistLoad
        Inherits DataListLoad(Of ConstituentProfileDashboardEducationalHistoryDatalistRow)

        Public Property FilterData As InArgument(Of ConstituentProfileDashboardEducationalHistoryDatalistFilterData)

        ''' <summary>
        ''' No validation happens here: fd is forwarded exactly as the workflow bound it. Any
        ''' handling of a missing filter, a missing constituent key or an empty result belongs to
        ''' GetRows.
        ''' </summary>
        Protected Overrides Function GetDataListRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As System.Activities.CodeActivityContext) As ConstituentProfileDashboardEducationalHistoryDatalistRow()
            Dim fd = FilterData.Get(activityContext)
            Dim rows = ConstituentProfileDashboardEducationalHistoryDatalist.GetRows(provider, fd)
            Return rows
        End Function

        ''' <summary>
        ''' Fixed catalog name and description strings, kept separate from the query logic above.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Profile Dashboard Educational History Datalist"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This datalist returns a constituent's organization relationships that are used by the constituent profile dashboard."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property

    End Class


End Namespace
