' Fills a RelationshipIndividualToConstituentGroupListFilterData object from two nullable workflow
' arguments. That filter type is what the matching Load activity passes, along with the context
' record ID, to RelationshipIndividualToConstituentGroupList.GetRows. Only arguments bound to an
' expression overwrite their fields.
Option Strict On
Option Explicit On
Imports System
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent

Namespace DataLists.Constituent
''' <seealso cref="Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.RelationshipIndividualToConstituentGroupList"/>
<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "RelationshipIndividualToConstituentGroupList (Filter Assign Values)")>
Public NotInheritable Class RelationshipIndividualToConstituentGroupListFilterAssignValues
    Inherits DataListFilterAssignValues(Of RelationshipIndividualToConstituentGroupListFilterData)

    Public Property ONLYCURRENT As InArgument(Of Boolean?)

    Public Property RECIPROCALTYPECODEID As InArgument(Of Guid?)

    ''' <summary>
    ''' The two fields are set independently, so their order does not matter. If
    ''' RECIPROCALTYPECODEID is bound but ONLYCURRENT is not, fd gets the evaluated Guid? and its
    ''' ONLYCURRENT value stays as it was. Both property objects must be non-Nothing before
    ''' Expression is read.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFilterData(context As CodeActivityContext, fd As RelationshipIndividualToConstituentGroupListFilterData)
        Dim thisInArg As System.Activities.Activity
        thisInArg = Me.ONLYCURRENT.Expression
        If Not thisInArg Is Nothing Then fd.ONLYCURRENT = Me.ONLYCURRENT.Get(context)
        thisInArg = Me.RECIPROCALTYPECODEID.Expression
        If Not thisInArg Is Nothing Then fd.RECIPROCALTYPECODEID = Me.RECIPROCALTYPECODEID.Get(context)
    End Sub

End Class
End Namespace
