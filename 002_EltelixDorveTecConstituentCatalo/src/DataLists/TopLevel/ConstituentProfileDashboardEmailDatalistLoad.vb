' Workflow activity that returns email datalist rows. It reads a
' ConstituentProfileDashboardEmailDatalistFilterData from FilterData, and the matching Filter
' Assign Values activity can populate that filter. It then calls
' ConstituentProfileDashboardEmailDatalist.GetRows with the supplied provider and returns the
' array unchanged. The remaining properties report fixed catalog metadata.
Option Strict On

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.WebAPI
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.TopLevel

    ''' <summary>
    '''This datalist returns email information that is used by the constituent profile dashboard.
    ''' </summary>
    <ActivityToolboxInfoAttribute( _
    GetType(ActivityToolboxInfoAttribute), _
    "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", _
    "ConstituentProfileDashboardEmailDatalist (Load)" _
    )> _
    <Designer(GetType(DataListLoadDesigner))> _
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentProfileDashboardEmailDatalistLoad
        Inherits DataListLoad(Of ConstituentProfileDashboardEmailDatalistRow)

        Public Property FilterData As InArgument(Of ConstituentProfileDashboardEmailDatalistFilterData)

        ''' <summary>
        ''' Reads the filter for the current execution, then delegates the whole query to GetRows
        ''' with the provider passed in. Nothing here checks for a null filter or filters the rows
        ''' further.
        ''' </summary>
        Protected Overrides Function GetDataListRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal activityContext As System.Activities.CodeActivityContext) As ConstituentProfileDashboardEmailDatalistRow()
            Dim fd = FilterData.Get(activityContext)
            Dim rows = ConstituentProfileDashboardEmailDatalist.GetRows(provider, fd)
            Return rows
        End Function

        ''' <summary>
        ''' Constant name and description for the catalog spec. Editing them does not change the
        ''' rows GetDataListRows returns.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Profile Dashboard Email Datalist"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This datalist returns email information that is used by the constituent profile dashboard."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property

    End Class


End Namespace
