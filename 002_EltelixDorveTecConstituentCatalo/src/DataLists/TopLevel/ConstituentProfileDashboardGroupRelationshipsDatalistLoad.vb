' Turns the group relationships data list into workflow activities: one fills filter data from
' optional constituent and visibility arguments, and the other uses filter data to fetch the rows
' through the web service client. The two share the filter data type, so the order is to fill
' first and then load with that object bound to FilterData. No state is kept between runs; the
' provider comes from the base class and each execution reads the filter afresh.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities

Namespace DataLists.TopLevel
'''<summary>
'''Constituent Profile Dashboard Group Relationships Datalist
'''</summary>
'''<remarks>
'''This datalist returns a constituent's group relationships that are used by the constituent profile dashboard.
'''</remarks>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 Global.System.ComponentModel.Designer(GetType(DataListLoadDesigner)), _
 ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileDashboardGroupRelationshipsDatalist (Load)")> _
Public NotInheritable Class ConstituentProfileDashboardGroupRelationshipsDatalistLoad
    Inherits DataListLoad(Of ConstituentProfileDashboardGroupRelationshipsDatalistRow)

    Public Property FilterData As InArgument(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardGroupRelationshipsDatalistFilterData)

    ''' <summary>
    ''' The steps are to read the filter, call the client and return, and the array is returned
    ''' exactly as GetRows produced it with no checks here, so an empty or null result reaches the
    ''' workflow as is.
    ''' </summary>
    Protected Overrides Function GetDataListRows(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, activityContext As CodeActivityContext) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardGroupRelationshipsDatalistRow()
        Dim fd = FilterData.Get(activityContext)
        Dim res = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardGroupRelationshipsDatalist.GetRows(provider, fd)
        Return res
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Constituent Profile Dashboard Group Relationships Datalist"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This datalist returns a constituent's group relationships that are used by the constituent profile dashboard."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return ""
        End Get
    End Property

End Class

'''<summary>
'''Constituent Profile Dashboard Group Relationships Datalist
'''</summary>
'''<remarks>
'''This datalist returns a constituent's group relationships that are used by the constituent profile dashboard.
'''</remarks>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileDashboardGroupRelationshipsDatalist (Filter Assign Values)")> _
Public NotInheritable Class ConstituentProfileDashboardGroupRelationshipsDatalistFilterAssignValues
    Inherits DataListFilterAssignValues(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardGroupRelationshipsDatalistFilterData)

    ''' <summary>
    ''' Nullable, so a bound expression may yield Nothing, which AssignValuesToFilterData then
    ''' writes into fd as is.
    ''' </summary>
    Public Property CONSTITUENTID As InArgument(Of Global.System.Guid?)

    Public Property ISVISIBLE As InArgument(Of Global.System.Boolean?)

    Protected Overrides Sub AssignValuesToFilterData(context As CodeActivityContext, fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardGroupRelationshipsDatalistFilterData)
        ' The Expression test separates an argument that is not bound from one bound to Nothing:
        ' only the second overwrites fd.CONSTITUENTID, and the first leaves the prior value in
        ' place.
        If CONSTITUENTID.Expression IsNot Nothing Then
            fd.CONSTITUENTID = CONSTITUENTID.Get(context)
        End If
        ' Visibility follows the same rule independently of the constituent check.
        If ISVISIBLE.Expression IsNot Nothing Then
            fd.ISVISIBLE = ISVISIBLE.Get(context)
        End If
    End Sub
End Class
End Namespace
