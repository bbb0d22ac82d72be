' Fills a RelationshipOrganizationToConstituentGroupListFilterData object from workflow arguments
' so that the matching load activity can pass it on as its filter. AssignValuesToFilterData
' handles ONLYCURRENT and RECIPROCALTYPECODEID independently. It writes a field only when its
' InArgument has an expression bound.
Imports System.CodeDom.Compiler
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.Constituent

    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "RelationshipOrganizationToConstituentGroupList (Filter Assign Values)")> _
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RelationshipOrganizationToConstituentGroupListFilterAssignValues
        Inherits DataListFilterAssignValues(Of RelationshipOrganizationToConstituentGroupListFilterData)

        Public Property ONLYCURRENT As InArgument(Of Global.System.Nullable(Of Boolean))

        Public Property RECIPROCALTYPECODEID As InArgument(Of Global.System.Nullable(Of Guid))

        ''' <summary>
        ''' For example, if only ONLYCURRENT is bound to True, fd.ONLYCURRENT becomes True and
        ''' fd.RECIPROCALTYPECODEID keeps whatever value fd already held.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFilterData(ByVal context As Global.System.Activities.CodeActivityContext, ByVal fd As RelationshipOrganizationToConstituentGroupListFilterData)
            If Not Me.ONLYCURRENT.Expression Is Nothing Then
                fd.ONLYCURRENT = Me.ONLYCURRENT.Get(context)
            End If

            If Not Me.RECIPROCALTYPECODEID.Expression Is Nothing Then
                fd.RECIPROCALTYPECODEID = Me.RECIPROCALTYPECODEID.Get(context)
            End If

        End Sub

    End Class

End Namespace
