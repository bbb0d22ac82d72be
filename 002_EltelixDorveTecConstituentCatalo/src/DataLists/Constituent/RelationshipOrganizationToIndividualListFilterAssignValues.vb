' Fills a RelationshipOrganizationToIndividualListFilterData object from workflow arguments so
' that the matching load activity can use it as its filter. This filter has three settable fields:
' ONLYCONTACTS, ONLYCURRENT and RECIPROCALTYPECODEID. AssignValuesToFilterData checks each
' argument on its own and copies its value only when an expression is bound to it.
Imports System.CodeDom.Compiler
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.Constituent

    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "RelationshipOrganizationToIndividualList (Filter Assign Values)")> _
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RelationshipOrganizationToIndividualListFilterAssignValues
        Inherits DataListFilterAssignValues(Of RelationshipOrganizationToIndividualListFilterData)

        Public Property ONLYCONTACTS As InArgument(Of Global.System.Nullable(Of Boolean))

        Public Property ONLYCURRENT As InArgument(Of Global.System.Nullable(Of Boolean))

        Public Property RECIPROCALTYPECODEID As InArgument(Of Global.System.Nullable(Of Guid))

        ''' <summary>
        ''' The three checks are independent, so their order does not matter. For example, binding
        ''' only ONLYCONTACTS to True sets fd.ONLYCONTACTS to True and leaves the other two fields
        ''' with whatever fd already held. Binding an argument to Nothing clears its field.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFilterData(ByVal context As Global.System.Activities.CodeActivityContext, ByVal fd As RelationshipOrganizationToIndividualListFilterData)
            If Not Me.ONLYCONTACTS.Expression Is Nothing Then
                fd.ONLYCONTACTS = Me.ONLYCONTACTS.Get(context)
            End If

            If Not Me.ONLYCURRENT.Expression Is Nothing Then
                fd.ONLYCURRENT = Me.ONLYCURRENT.Get(context)
            End If

            If Not Me.RECIPROCALTYPECODEID.Expression Is Nothing Then
                fd.RECIPROCALTYPECODEID = Me.RECIPROCALTYPECODEID.Get(context)
            End If

        End Sub

    End Class

End Namespace
