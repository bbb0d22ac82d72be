' Copies workflow inputs into a RelationshipApplicableToStudentsListFilterData object, one field
' per input argument. The neighbouring Load activity takes this same filter data type as its
' FilterData argument and hands it to RelationshipApplicableToStudentsList.GetRows, so values set
' here shape the rows that call returns. A field is written only when its argument is bound to an
' expression. Unbound arguments leave their fields as they were.
Option Strict On
Option Explicit On
Imports System
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent

Namespace DataLists.Constituent
''' <seealso cref="Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.RelationshipApplicableToStudentsList"/>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "RelationshipApplicableToStudentsList (Filter Assign Values)")>
<CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class RelationshipApplicableToStudentsListFilterAssignValues
    Inherits DataListFilterAssignValues(Of RelationshipApplicableToStudentsListFilterData)

    ''' <summary>
    ''' Like the nine Boolean? flags below, this is nullable. A bound expression that evaluates to
    ''' Nothing still writes Nothing into the filter field.
    ''' </summary>
    Public Property RECIPROCALTYPECODEID As InArgument(Of Guid?)

    Public Property ONLYCONTACTS As InArgument(Of Boolean?)

    Public Property ONLYEMERGENCYCONTACTS As InArgument(Of Boolean?)

    Public Property ONLYCURRENT As InArgument(Of Boolean?)

    Public Property SHOWSTUDENTS As InArgument(Of Boolean?)

    Public Property SHOWINDIVIDUALS As InArgument(Of Boolean?)

    Public Property SHOWFACULTY As InArgument(Of Boolean?)

    Public Property SHOWORGANIZATIONS As InArgument(Of Boolean?)

    Public Property SHOWGROUPS As InArgument(Of Boolean?)

    Public Property SHOWHOUSEHOLDS As InArgument(Of Boolean?)

    ''' <summary>
    ''' All ten arguments are handled the same way: the Expression is checked, and only if it is set
    ''' is the argument evaluated against context and stored in fd. For example, with just
    ''' SHOWSTUDENTS and ONLYCURRENT bound, two fields are written and the other eight keep whatever
    ''' fd already held.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFilterData(context As CodeActivityContext, fd As RelationshipApplicableToStudentsListFilterData)
        Dim thisInArg As System.Activities.Activity
        ' Each argument property must itself be non-Nothing, because its Expression is read
        ' without a check.
        thisInArg = Me.RECIPROCALTYPECODEID.Expression
        If Not thisInArg Is Nothing Then fd.RECIPROCALTYPECODEID = Me.RECIPROCALTYPECODEID.Get(context)
        thisInArg = Me.ONLYCONTACTS.Expression
        If Not thisInArg Is Nothing Then fd.ONLYCONTACTS = Me.ONLYCONTACTS.Get(context)
        thisInArg = Me.ONLYEMERGENCYCONTACTS.Expression
        If Not thisInArg Is Nothing Then fd.ONLYEMERGENCYCONTACTS = Me.ONLYEMERGENCYCONTACTS.Get(context)
        thisInArg = Me.ONLYCURRENT.Expression
        If Not thisInArg Is Nothing Then fd.ONLYCURRENT = Me.ONLYCURRENT.Get(context)
        thisInArg = Me.SHOWSTUDENTS.Expression
        If Not thisInArg Is Nothing Then fd.SHOWSTUDENTS = Me.SHOWSTUDENTS.Get(context)
        thisInArg = Me.SHOWINDIVIDUALS.Expression
        If Not thisInArg Is Nothing Then fd.SHOWINDIVIDUALS = Me.SHOWINDIVIDUALS.Get(context)
        thisInArg = Me.SHOWFACULTY.Expression
        If Not thisInArg Is Nothing Then fd.SHOWFACULTY = Me.SHOWFACULTY.Get(context)
        thisInArg = Me.SHOWORGANIZATIONS.Expression
        If Not thisInArg Is Nothing Then fd.SHOWORGANIZATIONS = Me.SHOWORGANIZATIONS.Get(context)
        thisInArg = Me.SHOWGROUPS.Expression
        If Not thisInArg Is Nothing Then fd.SHOWGROUPS = Me.SHOWGROUPS.Get(context)
        thisInArg = Me.SHOWHOUSEHOLDS.Expression
        If Not thisInArg Is Nothing Then fd.SHOWHOUSEHOLDS = Me.SHOWHOUSEHOLDS.Get(context)
    End Sub

End Class
End Namespace
