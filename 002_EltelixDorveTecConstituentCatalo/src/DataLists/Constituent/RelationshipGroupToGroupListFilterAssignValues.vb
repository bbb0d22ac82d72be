' Copies the ONLYCURRENT and RECIPROCALTYPECODEID workflow arguments into a
' RelationshipGroupToGroupListFilterData object. This is the filter type that the matching Load
' activity passes to RelationshipGroupToGroupList.GetRows. An argument with no bound expression
' leaves its field untouched.
Option Strict On
Option Explicit On
Imports System
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent

Namespace DataLists.Constituent
''' <seealso cref="Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.RelationshipGroupToGroupList"/>
<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "RelationshipGroupToGroupList (Filter Assign Values)")>
Public NotInheritable Class RelationshipGroupToGroupListFilterAssignValues
    Inherits DataListFilterAssignValues(Of RelationshipGroupToGroupListFilterData)

    Public Property ONLYCURRENT As InArgument(Of Boolean?)

    Public Property RECIPROCALTYPECODEID As InArgument(Of Guid?)

    ''' <summary>
    ''' Unbound arguments are skipped, but a bound expression that evaluates to Nothing writes
    ''' Nothing. So binding only ONLYCURRENT sets that one field, and RECIPROCALTYPECODEID keeps its
    ''' prior value in fd.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFilterData(context As CodeActivityContext, fd As RelationshipGroupToGroupListFilterData)
        Dim thisInArg As System.Activities.Activity
        thisInArg = Me.ONLYCURRENT.Expression
        If Not thisInArg Is Nothing Then fd.ONLYCURRENT = Me.ONLYCURRENT.Get(context)
        thisInArg = Me.RECIPROCALTYPECODEID.Expression
        If Not thisInArg Is Nothing Then fd.RECIPROCALTYPECODEID = Me.RECIPROCALTYPECODEID.Get(context)
    End Sub

End Class
End Namespace
