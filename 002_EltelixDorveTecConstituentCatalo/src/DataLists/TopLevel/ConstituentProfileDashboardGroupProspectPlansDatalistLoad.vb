' Makes the group prospect plans data list callable from a workflow through a pair of activities.
' The assign activity sets the constituent and visibility fields of a filter data object, and the
' load activity reads a filter object of that same type and asks the web service client for the
' rows that match. Control flows from assign to load, with the filter object as the only thing
' passed between them, and the load step returns the client's array without filtering or sorting
' it.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities

Namespace DataLists.TopLevel
'''<summary>
'''Constituent Profile Dashboard Group Prospect Plans Datalist
'''</summary>
'''<remarks>
'''List of prospect plans for a constituent's group for use in the constituent profile report.
'''</remarks>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 Global.System.ComponentModel.Designer(GetType(DataListLoadDesigner)), _
 ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileDashboardGroupProspectPlansDatalist (Load)")> _
Public NotInheritable Class ConstituentProfileDashboardGroupProspectPlansDatalistLoad
    Inherits DataListLoad(Of ConstituentProfileDashboardGroupProspectPlansDatalistRow)

    ''' <summary>
    ''' Can be bound to the object that the filter-assign activity below fills, since both use this
    ''' filter data type; it is evaluated only when rows are requested.
    ''' </summary>
    Public Property FilterData As InArgument(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardGroupProspectPlansDatalistFilterData)

    ''' <summary>
    ''' The DataListLoad base calls this override with a ready provider, and it is a single
    ''' pass-through to the client's static GetRows, so any exception from that call is not caught
    ''' here.
    ''' </summary>
    Protected Overrides Function GetDataListRows(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, activityContext As CodeActivityContext) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardGroupProspectPlansDatalistRow()
        Dim fd = FilterData.Get(activityContext)
        Dim res = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardGroupProspectPlansDatalist.GetRows(provider, fd)
        Return res
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Constituent Profile Dashboard Group Prospect Plans Datalist"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "List of prospect plans for a constituent's group for use in the constituent profile report."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return ""
        End Get
    End Property

End Class

'''<summary>
'''Constituent Profile Dashboard Group Prospect Plans Datalist
'''</summary>
'''<remarks>
'''List of prospect plans for a constituent's group for use in the constituent profile report.
'''</remarks>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileDashboardGroupProspectPlansDatalist (Filter Assign Values)")> _
Public NotInheritable Class ConstituentProfileDashboardGroupProspectPlansDatalistFilterAssignValues
    Inherits DataListFilterAssignValues(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardGroupProspectPlansDatalistFilterData)

    Public Property CONSTITUENTID As InArgument(Of Global.System.Guid?)

    Public Property ISVISIBLE As InArgument(Of Global.System.Boolean?)

    ''' <summary>
    ''' Each of the two fields is written only if its argument has an expression, so leaving
    ''' CONSTITUENTID unbound but binding ISVISIBLE changes visibility alone and keeps the
    ''' constituent value fd arrived with.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFilterData(context As CodeActivityContext, fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardGroupProspectPlansDatalistFilterData)
        If CONSTITUENTID.Expression IsNot Nothing Then
            fd.CONSTITUENTID = CONSTITUENTID.Get(context)
        End If
        If ISVISIBLE.Expression IsNot Nothing Then
            fd.ISVISIBLE = ISVISIBLE.Get(context)
        End If
    End Sub
End Class
End Namespace
