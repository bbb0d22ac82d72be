' Exposes the group members data list to workflows as two activities: one copies bound constituent
' and visibility arguments into a filter data object, and the other takes such an object and
' returns the matching rows through the web service client. Both use the same filter data type, so
' the object built by the first can be bound to the second's FilterData argument. The load
' activity holds no state and adds no logic; it forwards the provider it is given and the filter
' object as read.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities

Namespace DataLists.TopLevel
'''<summary>
'''Constituent Profile Dashboard Group Members Datalist
'''</summary>
'''<remarks>
'''This datalist returns group members for use in the constituent profile dashboard.
'''</remarks>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 Global.System.ComponentModel.Designer(GetType(DataListLoadDesigner)), _
 ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileDashboardGroupMembersDatalist (Load)")> _
Public NotInheritable Class ConstituentProfileDashboardGroupMembersDatalistLoad
    Inherits DataListLoad(Of ConstituentProfileDashboardGroupMembersDatalistRow)

    Public Property FilterData As InArgument(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardGroupMembersDatalistFilterData)

    ''' <summary>
    ''' The base class supplies the provider, and the rows come back from the client's GetRows as an
    ''' array that is returned as is, so their count and order are whatever that call yields.
    ''' </summary>
    Protected Overrides Function GetDataListRows(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, activityContext As CodeActivityContext) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardGroupMembersDatalistRow()
        ' Read from the workflow context at each run, so a new binding or value takes effect on
        ' the next execution.
        Dim fd = FilterData.Get(activityContext)
        Dim res = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardGroupMembersDatalist.GetRows(provider, fd)
        Return res
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Constituent Profile Dashboard Group Members Datalist"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This datalist returns group members for use in the constituent profile dashboard."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return ""
        End Get
    End Property

End Class

'''<summary>
'''Constituent Profile Dashboard Group Members Datalist
'''</summary>
'''<remarks>
'''This datalist returns group members for use in the constituent profile dashboard.
'''</remarks>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileDashboardGroupMembersDatalist (Filter Assign Values)")> _
Public NotInheritable Class ConstituentProfileDashboardGroupMembersDatalistFilterAssignValues
    Inherits DataListFilterAssignValues(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardGroupMembersDatalistFilterData)

    Public Property CONSTITUENTID As InArgument(Of Global.System.Guid?)

    Public Property ISVISIBLE As InArgument(Of Global.System.Boolean?)

    Protected Overrides Sub AssignValuesToFilterData(context As CodeActivityContext, fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardGroupMembersDatalistFilterData)
        ' Only a bound argument writes to fd: with no expression the field keeps the value fd
        ' already had, whereas a bound expression that evaluates to Nothing stores Nothing.
        If CONSTITUENTID.Expression IsNot Nothing Then
            fd.CONSTITUENTID = CONSTITUENTID.Get(context)
        End If
        If ISVISIBLE.Expression IsNot Nothing Then
            fd.ISVISIBLE = ISVISIBLE.Get(context)
        End If
    End Sub
End Class
End Namespace
