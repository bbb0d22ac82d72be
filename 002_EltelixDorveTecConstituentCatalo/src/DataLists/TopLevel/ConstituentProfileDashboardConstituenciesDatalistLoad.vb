' Workflow activity that loads the constituencies datalist rows. It reads a
' ConstituentProfileDashboardConstituenciesDatalistFilterData from its FilterData argument, and
' the matching Filter Assign Values activity can fill that filter. It then calls
' ConstituentProfileDashboardConstituenciesDatalist.GetRows with the supplied provider and that
' filter. The array GetRows produces is returned unchanged, and the remaining properties are fixed
' catalog metadata.
Option Strict On

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.WebAPI
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.TopLevel

    ''' <summary>
    '''This datalist returns constituency information that is used by the constituent profile dashboard.
    ''' </summary>
    <ActivityToolboxInfoAttribute( _
    GetType(ActivityToolboxInfoAttribute), _
    "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", _
    "ConstituentProfileDashboardConstituenciesDatalist (Load)" _
    )> _
    <Designer(GetType(DataListLoadDesigner))> _
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentProfileDashboardConstituenciesDatalistLoad
        Inherits DataListLoad(Of ConstituentProfileDashboardConstituenciesDatalistRow)

        ''' <summary>
        ''' Filter object bound by the workflow. Its fields decide which constituency rows GetRows
        ''' returns.
        ''' </summary>
        Public Property FilterData As InArgument(Of ConstituentProfileDashboardConstituenciesDatalistFilterData)

        ''' <summary>
        ''' The filter is read from activityContext each time this runs, so it reflects the
        ''' argument's value for the current execution. No checks are made here: a missing filter or
        ''' an empty result passes straight through from GetRows.
        ''' </summary>
        Protected Overrides Function GetDataListRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As System.Activities.CodeActivityContext) As ConstituentProfileDashboardConstituenciesDatalistRow()
            Dim fd = FilterData.Get(activityContext)
            Dim rows = ConstituentProfileDashboardConstituenciesDatalist.GetRows(provider, fd)
            Return rows
        End Function

        ''' <summary>
        ''' Fixed spec name and description for the catalog. They do not affect the query.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Profile Dashboard Constituencies Datalist"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This datalist returns constituency information that is used by the constituent profile dashboard."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property

    End Class


End Namespace
