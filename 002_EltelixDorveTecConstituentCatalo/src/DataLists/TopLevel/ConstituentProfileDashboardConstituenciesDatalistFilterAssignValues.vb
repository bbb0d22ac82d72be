' Copies bound workflow values for CONSTITUENTID and ISVISIBLE into a constituencies datalist
' filter object. ConstituentProfileDashboardConstituenciesDatalistLoad takes a filter of the same
' type through its FilterData argument, so a filter filled here can be passed on to that load
' activity.
Option Strict On

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.TopLevel
Imports System.CodeDom.Compiler
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.TopLevel

    ' Define Assign activity, which will allow people to pass custom values...
    <ActivityToolboxInfoAttribute( _
    GetType(ActivityToolboxInfoAttribute), _
    "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
    "ConstituentProfileDashboardConstituenciesDatalist (Filter Assign Values)" _
    )> _
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentProfileDashboardConstituenciesDatalistFilterAssignValues
        Inherits DataListFilterAssignValues(Of ConstituentProfileDashboardConstituenciesDatalistFilterData)

        Public Property CONSTITUENTID As InArgument(Of Nullable(Of Guid))

        ''' <summary>
        ''' Nullable flag, so a bound expression may leave it without a value.
        ''' </summary>
        Public Property ISVISIBLE As InArgument(Of Nullable(Of Boolean))

        ''' <summary>
        ''' Each field is set only when its argument's Expression is non-null, which means the
        ''' argument was bound in the workflow. Unbound arguments keep whatever fd already held. For
        ''' example, with only ISVISIBLE bound, fd.CONSTITUENTID stays as it was.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As ConstituentProfileDashboardConstituenciesDatalistFilterData)
            Dim arg As Activity
            arg = Me.CONSTITUENTID.Expression
            If (Not (arg) Is Nothing) Then fd.CONSTITUENTID = Me.CONSTITUENTID.Get(context)
            arg = Me.ISVISIBLE.Expression
            If (Not (arg) Is Nothing) Then fd.ISVISIBLE = Me.ISVISIBLE.Get(context)
        End Sub

    End Class


End Namespace
