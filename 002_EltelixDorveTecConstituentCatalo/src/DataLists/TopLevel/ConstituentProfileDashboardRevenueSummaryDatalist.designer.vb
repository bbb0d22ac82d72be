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
    '''Activity for ConstituentProfileDashboardRevenueSummaryDatalistLoad.
    '''</summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
     ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileDashboardRevenueSummaryDatalist (Load)"),  _
     Global.System.ComponentModel.Designer(GetType(DataListLoadDesigner))>  _
    Public NotInheritable Class ConstituentProfileDashboardRevenueSummaryDatalistLoad
        Inherits DataListLoad(Of ConstituentProfileDashboardRevenueSummaryDatalistRow)

        Public Property FilterData() As InArgument(Of ConstituentProfileDashboardRevenueSummaryDatalistFilterData)
        
        Protected Overrides Function GetDataListRows(ByVal provider As DorveTecWebServiceProvider, ByVal activityContext As CodeActivityContext) As ConstituentProfileDashboardRevenueSummaryDatalistRow()
            ' Get the filter data structure.
            Dim fd = Me.FilterData.Get(activityContext)
            Return ConstituentProfileDashboardRevenueSummaryDatalist.GetRows(provider, fd)
        End Function
        
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Profile Dashboard Revenue Summary Datalist"
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This datalist returns interaction information that is used by the constituent profile dashboard."
            End Get
        End Property
        
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ""
            End Get
        End Property

	End Class

    '''<summary>
    '''Activity for ConstituentProfileDashboardRevenueSummaryDatalistFilterAssignValues.
    '''</summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
     ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileDashboardRevenueSummaryDatalist (Filter Assign Values)")>  _
    Public NotInheritable Class ConstituentProfileDashboardRevenueSummaryDatalistFilterAssignValues
        Inherits DataListFilterAssignValues(Of ConstituentProfileDashboardRevenueSummaryDatalistFilterData)

        Public Property CONSTITUENTID() As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        Public Property ISVISIBLE() As InArgument(Of Global.System.Nullable(Of Global.System.Boolean))
        Public Property SELECTEDCURRENCYID() As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
        
        Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As ConstituentProfileDashboardRevenueSummaryDatalistFilterData)

            Dim a As Global.System.Activities.Activity = CONSTITUENTID.Expression
            If a IsNot Nothing Then
                fd.CONSTITUENTID = CONSTITUENTID.Get(context)
            End If

            a = ISVISIBLE.Expression
            If a IsNot Nothing Then
                fd.ISVISIBLE = ISVISIBLE.Get(context)
            End If

            a = SELECTEDCURRENCYID.Expression
            If a IsNot Nothing Then
                fd.SELECTEDCURRENCYID = SELECTEDCURRENCYID.Get(context)
            End If

        End Sub
        
        
    End Class

End Namespace
#End If
