' Workflow activity that fills a relationship-list filter object from its seven arguments. The
' override receives the filter data object and the activity context, and it only copies values
' across. An argument is copied only when an expression is bound to it, so a field whose argument
' was left unbound keeps whatever value the filter object already had.
Option Explicit On
Option Strict On

Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent
Imports Eltelix.DorveTec.WebAPI

Namespace DataLists.Constituent
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "RelationshipToAllConstituentTypesList (Filter Assign Values)"),
    System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class RelationshipToAllConstituentTypesListFilterAssignValues
        Inherits Workflow.CatalogActivities.DataListFilterAssignValues(Of RelationshipToAllConstituentTypesListFilterData)

        ''' <summary>
        ''' All seven arguments are nullable. A bound expression that evaluates to Nothing still
        ''' overwrites the matching filter field with Nothing, while an unbound argument leaves the
        ''' field alone.
        ''' </summary>
        Public Property ONLYCONTACTS As InArgument(Of System.Nullable(Of System.Boolean))
        Public Property ONLYCURRENT As InArgument(Of System.Nullable(Of System.Boolean))
        Public Property RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property SHOWINDIVIDUALS As InArgument(Of System.Nullable(Of System.Boolean))
        Public Property SHOWORGANIZATIONS As InArgument(Of System.Nullable(Of System.Boolean))
        Public Property SHOWGROUPS As InArgument(Of System.Nullable(Of System.Boolean))
        Public Property SHOWHOUSEHOLDS As InArgument(Of System.Nullable(Of System.Boolean))

        ''' <summary>
        ''' Checking Expression rather than the evaluated value keeps "not set" apart from "set to
        ''' Nothing". For example, if only SHOWGROUPS is bound, to False, then fd.SHOWGROUPS becomes
        ''' False and the other six fields are untouched. Every property must hold an InArgument
        ''' object, even an empty one, because its Expression is read without a null check.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFilterData(context As System.Activities.CodeActivityContext, fd As RelationshipToAllConstituentTypesListFilterData)
            If Not (Me.ONLYCONTACTS.Expression Is Nothing) Then fd.ONLYCONTACTS = ONLYCONTACTS.Get(context)
            If Not (Me.ONLYCURRENT.Expression Is Nothing) Then fd.ONLYCURRENT = ONLYCURRENT.Get(context)
            If Not (Me.RECIPROCALTYPECODEID.Expression Is Nothing) Then fd.RECIPROCALTYPECODEID = RECIPROCALTYPECODEID.Get(context)
            If Not (Me.SHOWINDIVIDUALS.Expression Is Nothing) Then fd.SHOWINDIVIDUALS = SHOWINDIVIDUALS.Get(context)
            If Not (Me.SHOWORGANIZATIONS.Expression Is Nothing) Then fd.SHOWORGANIZATIONS = SHOWORGANIZATIONS.Get(context)
            If Not (Me.SHOWGROUPS.Expression Is Nothing) Then fd.SHOWGROUPS = SHOWGROUPS.Get(context)
            If Not (Me.SHOWHOUSEHOLDS.Expression Is Nothing) Then fd.SHOWHOUSEHOLDS = SHOWHOUSEHOLDS.Get(context)
        End Sub
    End Class
End Namespace
