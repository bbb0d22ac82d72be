#If (Not _MyType = "Console") Then
Option Strict Off
Option Explicit On

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports System
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel

Namespace DataLists.TopLevel
    
    '''<summary>
    '''Activity for ConstituentProfileDashboardSpouseDatalistLoad.
    '''</summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
     ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileDashboardSpouseDatalist (Load)"),  _
     Global.System.ComponentModel.Designer(GetType(DataListLoadDesigner))>  _
    Public NotInheritable Class ConstituentProfileDashboardSpouseDatalistLoad
        Inherits DataListLoad(Of ConstituentProfileDashboardSpouseDatalistRow)
        
        Public Property FilterData() As InArgument(Of ConstituentProfileDashboardSpouseDatalistFilterData)
        
        Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As ConstituentProfileDashboardSpouseDatalistRow()
            ' Get the filter data structure.
            Dim fd = Me.FilterData.Get(activityContext)
            Return ConstituentProfileDashboardSpouseDatalist.GetRows(provider, fd)
        End Function
        
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Profile Dashboard Spouse Datalist"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Returns information on constituent spouse for constituent profile."
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ""
            End Get
        End Property

	End Class

    '''<summary>
    '''Activity for ConstituentProfileDashboardSpouseDatalistFilterAssignValues.
    '''</summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
     ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileDashboardSpouseDatalist (Filter Assign Values)")>  _
    Public NotInheritable Class ConstituentProfileDashboardSpouseDatalistFilterAssignValues
        Inherits DataListFilterAssignValues(Of ConstituentProfileDashboardSpouseDatalistFilterData)

        Public Property CONSTITUENTID() As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        Public Property ISVISIBLE() As InArgument(Of Global.System.Nullable(Of Global.System.Boolean))
        
        Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As ConstituentProfileDashboardSpouseDatalistFilterData)

            Dim a As Global.System.Activities.Activity = CONSTITUENTID.Expression
            If a IsNot Nothing Then
                fd.CONSTITUENTID = CONSTITUENTID.Get(context)
            End If

            a = ISVISIBLE.Expression
            If a IsNot Nothing Then
                fd.ISVISIBLE = ISVISIBLE.Get(context)
            End If

        End Sub
        
        
    End Class

End Namespace
#End If
