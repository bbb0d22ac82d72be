' Lets a workflow fetch the header data list through two activities. The assign activity writes a
' constituent identifier, its only filter field, into a filter data object. The load activity
' reads that object from its FilterData argument and passes it with the provider to the web
' service client, returning the header rows unchanged. Because both activities use one filter data
' type, the object filled by the first can feed the second.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities

Namespace DataLists.TopLevel
'''<summary>
'''Constituent Profile Dashboard Header Datalist
'''</summary>
'''<remarks>
'''This datalist returns general header information that is used by the constituent profile dashboard.
'''</remarks>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 Global.System.ComponentModel.Designer(GetType(DataListLoadDesigner)), _
 ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileDashboardHeaderDatalist (Load)")> _
Public NotInheritable Class ConstituentProfileDashboardHeaderDatalistLoad
    Inherits DataListLoad(Of ConstituentProfileDashboardHeaderDatalistRow)

    Public Property FilterData As InArgument(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardHeaderDatalistFilterData)

    ''' <summary>
    ''' No transformation happens here: whatever array
    ''' ConstituentProfileDashboardHeaderDatalist.GetRows returns for this filter is handed back to
    ''' the base class.
    ''' </summary>
    Protected Overrides Function GetDataListRows(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, activityContext As CodeActivityContext) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardHeaderDatalistRow()
        Dim fd = FilterData.Get(activityContext)
        Dim res = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardHeaderDatalist.GetRows(provider, fd)
        Return res
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Constituent Profile Dashboard Header Datalist"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This datalist returns general header information that is used by the constituent profile dashboard."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return ""
        End Get
    End Property

End Class

'''<summary>
'''Constituent Profile Dashboard Header Datalist
'''</summary>
'''<remarks>
'''This datalist returns general header information that is used by the constituent profile dashboard.
'''</remarks>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileDashboardHeaderDatalist (Filter Assign Values)")> _
Public NotInheritable Class ConstituentProfileDashboardHeaderDatalistFilterAssignValues
    Inherits DataListFilterAssignValues(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardHeaderDatalistFilterData)

    ''' <summary>
    ''' This is the only filter argument; unlike the other data lists beside it there is no
    ''' visibility flag to set.
    ''' </summary>
    Public Property CONSTITUENTID As InArgument(Of Global.System.Guid?)

    ''' <summary>
    ''' Called with a filter object to fill, and it changes at most one field, so every other value
    ''' fd carries passes through untouched.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFilterData(context As CodeActivityContext, fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardHeaderDatalistFilterData)
        ' Skipping the write when no expression is bound keeps an existing identifier in fd, while
        ' a bound expression yielding Nothing clears it.
        If CONSTITUENTID.Expression IsNot Nothing Then
            fd.CONSTITUENTID = CONSTITUENTID.Get(context)
        End If
    End Sub
End Class
End Namespace
