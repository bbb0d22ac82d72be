' Copies workflow-bound filter values into a RelationshipIndividualToOrganizationListFilterData
' object so that a load activity can use it to narrow its rows. The overridden
' AssignValuesToFilterData receives the activity context and the filter object to fill. It sets
' each of the two fields on its own, and only when its argument has an expression bound.
Imports System.CodeDom.Compiler
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.Constituent

    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "RelationshipIndividualToOrganizationList (Filter Assign Values)")> _
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RelationshipIndividualToOrganizationListFilterAssignValues
        Inherits DataListFilterAssignValues(Of RelationshipIndividualToOrganizationListFilterData)

        Public Property ONLYCURRENT As InArgument(Of Global.System.Nullable(Of Boolean))

        Public Property RECIPROCALTYPECODEID As InArgument(Of Global.System.Nullable(Of Guid))

        ''' <summary>
        ''' An argument with no expression leaves the matching field of fd as it was. An argument
        ''' bound to an expression that yields Nothing writes Nothing into the field, so those two
        ''' cases give different results.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFilterData(ByVal context As Global.System.Activities.CodeActivityContext, ByVal fd As RelationshipIndividualToOrganizationListFilterData)
            If Not Me.ONLYCURRENT.Expression Is Nothing Then
                fd.ONLYCURRENT = Me.ONLYCURRENT.Get(context)
            End If

            If Not Me.RECIPROCALTYPECODEID.Expression Is Nothing Then
                fd.RECIPROCALTYPECODEID = Me.RECIPROCALTYPECODEID.Get(context)
            End If

        End Sub

    End Class

End Namespace
