' Provides the individual relationships data list as a workflow filter step and a load step. The
' filter step takes optional constituent and visibility arguments and copies the bound ones onto a
' filter data object. The load step takes an object of that type and returns the rows the web
' service client produces for it. The object built in the first step is what links them, and
' neither activity stores anything between executions.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities

Namespace DataLists.TopLevel
'''<summary>
'''Constituent Profile Dashboard Individual Relationships Datalist
'''</summary>
'''<remarks>
'''This datalist returns a constituent's individual relationships that are used by the constituent profile dashboard.
'''</remarks>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 Global.System.ComponentModel.Designer(GetType(DataListLoadDesigner)), _
 ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ConstituentProfileDashboardIndividualRelationshipsDatalist (Load)")> _
Public NotInheritable Class ConstituentProfileDashboardIndividualRelationshipsDatalistLoad
    Inherits DataListLoad(Of ConstituentProfileDashboardIndividualRelationshipsDatalistRow)

    ''' <summary>
    ''' Evaluated once per GetDataListRows call, and its value goes to GetRows with no null check
    ''' here.
    ''' </summary>
    Public Property FilterData As InArgument(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardIndividualRelationshipsDatalistFilterData)

    ''' <summary>
    ''' Example path: the assign activity sets CONSTITUENTID and ISVISIBLE on a filter object, that
    ''' object is bound to FilterData, and this method returns the client's rows for those two
    ''' values.
    ''' </summary>
    Protected Overrides Function GetDataListRows(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, activityContext As CodeActivityContext) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardIndividualRelationshipsDatalistRow()
        Dim fd = FilterData.Get(activityContext)
        Dim res = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardIndividualRelationshipsDatalist.GetRows(provider, fd)
        Return res
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Constituent Profile Dashboard Individual Relationships Datalist"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This datalist returns a constituent's individual relationships that are used by the constituent profile dashboard."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return ""
        End Get
    End Property

End Class

'''<summary>
'''Constituent Profile Dashboard Individual Relationships Datalist
'''</summary>
'''<remarks>
'''This datalist returns a constituent's individual relationships that are used by the constituent profile dashboard.
'''</remarks>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentProfileDashboardIndividualRelationshipsDatalist (Filter Assign Values)")> _
Public NotInheritable Class ConstituentProfileDashboardIndividualRelationshipsDatalistFilterAssignValues
    Inherits DataListFilterAssignValues(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardIndividualRelationshipsDatalistFilterData)

    Public Property CONSTITUENTID As InArgument(Of Global.System.Guid?)

    ''' <summary>
    ''' Nullable flag: a bound expression may evaluate to True, False or Nothing, and each is
    ''' written to the filter as given.
    ''' </summary>
    Public Property ISVISIBLE As InArgument(Of Global.System.Boolean?)

    Protected Overrides Sub AssignValuesToFilterData(context As CodeActivityContext, fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel.ConstituentProfileDashboardIndividualRelationshipsDatalistFilterData)
        ' Guarding on Expression means an argument left unbound does not reset fd.CONSTITUENTID,
        ' so a value set earlier on the same filter object survives.
        If CONSTITUENTID.Expression IsNot Nothing Then
            fd.CONSTITUENTID = CONSTITUENTID.Get(context)
        End If
        ' Checked on its own, so visibility can be set while the constituent stays as it was.
        If ISVISIBLE.Expression IsNot Nothing Then
            fd.ISVISIBLE = ISVISIBLE.Get(context)
        End If
    End Sub
End Class
End Namespace
