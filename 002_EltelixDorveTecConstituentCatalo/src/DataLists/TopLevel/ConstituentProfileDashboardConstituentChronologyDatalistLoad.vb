' Workflow activity that returns chronology datalist rows. FilterData carries a
' ConstituentProfileDashboardConstituentChronologyDatalistFilterData, which the matching Filter
' Assign Values activity can populate. GetDataListRows reads that filter from the activity context
' and passes it, together with the provider it was given, to
' ConstituentProfileDashboardConstituentChronologyDatalist.GetRows. It returns that array without
' change. The catalog name, description and context record type are constant literals.
Option Strict On

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.WebAPI
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.TopLevel

    ''' <summary>
    '''This datalist returns chronology information that is used by the constituent profile dashboard.
    ''' </summary>
    <ActivityToolboxInfoAttribute( _
    GetType(ActivityToolboxInfoAttribute), _
    "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", _
    "ConstituentProfileDashboardConstituentChronologyDatalist (Load)" _
    )> _
    <Designer(GetType(DataListLoadDesigner))> _
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentProfileDashboardConstituentChronologyDatalistLoad
        Inherits DataListLoad(Of ConstituentProfileDashboardConstituentChronologyDatalistRow)

        Public Property FilterData As InArgument(Of ConstituentProfileDashboardConstituentChronologyDatalistFilterData)

        ''' <summary>
        ''' The only steps are reading the filter and forwarding it with the provider. Paging,
        ''' sorting, and what happens when fd is Nothing or no rows match are all decided inside
        ''' GetRows, not here.
        ''' </summary>
        Protected Overrides Function GetDataListRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As System.Activities.CodeActivityContext) As ConstituentProfileDashboardConstituentChronologyDatalistRow()
            Dim fd = FilterData.Get(activityContext)
            Dim rows = ConstituentProfileDashboardConstituentChronologyDatalist.GetRows(provider, fd)
            Return rows
        End Function

        ''' <summary>
        ''' These literals only describe the spec. Changing them leaves the returned rows
        ''' unaffected.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Profile Dashboard Constituent Chronology Datalist"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This datalist returns chronology information that is used by the constituent profile dashboard."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property

    End Class


End Namespace
