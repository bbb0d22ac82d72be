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
    '''Activity for ConstituentProfileDashboardSolicitCodeDatalistLoad.
    '''</summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
     ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileDashboardSolicitCodeDatalist (Load)"),  _
     Global.System.ComponentModel.Designer(GetType(DataListLoadDesigner))>  _
    Public NotInheritable Class ConstituentProfileDashboardSolicitCodeDatalistLoad
        Inherits DataListLoad(Of ConstituentProfileDashboardSolicitCodeDatalistRow)
        
        Public Property FilterData() As InArgument(Of ConstituentProfileDashboardSolicitCodeDatalistFilterData)
        
        Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As ConstituentProfileDashboardSolicitCodeDatalistRow()
            ' Get the filter data structure.
            Dim fd = Me.FilterData.Get(activityContext)
            Return ConstituentProfileDashboardSolicitCodeDatalist.GetRows(provider, fd)
        End Function
        
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Profile Dashboard Solicit Code Datalist"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This datalist returns solicit code information that is used by the constituent profile dashboard."
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ""
            End Get
        End Property

	End Class

    '''<summary>
    '''Activity for ConstituentProfileDashboardSolicitCodeDatalistFilterAssignValues.
    '''</summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
     ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileDashboardSolicitCodeDatalist (Filter Assign Values)")>  _
    Public NotInheritable Class ConstituentProfileDashboardSolicitCodeDatalistFilterAssignValues
        Inherits DataListFilterAssignValues(Of ConstituentProfileDashboardSolicitCodeDatalistFilterData)

        Public Property CONSTITUENTID() As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        Public Property ISVISIBLE() As InArgument(Of Global.System.Nullable(Of Global.System.Boolean))
        
        Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As ConstituentProfileDashboardSolicitCodeDatalistFilterData)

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
