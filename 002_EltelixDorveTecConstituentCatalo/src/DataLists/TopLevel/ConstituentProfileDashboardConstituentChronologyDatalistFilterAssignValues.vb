' Copies bound workflow values for CONSTITUENTID and ISVISIBLE into a chronology datalist filter
' object. ConstituentProfileDashboardConstituentChronologyDatalistLoad accepts a filter of this
' type through FilterData, so the workflow can set fields here before running that load.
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
    "ConstituentProfileDashboardConstituentChronologyDatalist (Filter Assign Values)" _
    )> _
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentProfileDashboardConstituentChronologyDatalistFilterAssignValues
        Inherits DataListFilterAssignValues(Of ConstituentProfileDashboardConstituentChronologyDatalistFilterData)

        ''' <summary>
        ''' Constituent key placed in the filter. It is nullable, so a bound expression may produce
        ''' Nothing.
        ''' </summary>
        Public Property CONSTITUENTID As InArgument(Of Nullable(Of Guid))

        Public Property ISVISIBLE As InArgument(Of Nullable(Of Boolean))

        ''' <summary>
        ''' The reused arg variable holds each argument's Expression in turn. A null Expression
        ''' means the argument is unbound, and then the field keeps its prior value. A bound
        ''' argument always overwrites the field, even with Nothing.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As ConstituentProfileDashboardConstituentChronologyDatalistFilterData)
            Dim arg As Activity
            arg = Me.CONSTITUENTID.Expression
            If (Not (arg) Is Nothing) Then fd.CONSTITUENTID = Me.CONSTITUENTID.Get(context)
            arg = Me.ISVISIBLE.Expression
            If (Not (arg) Is Nothing) Then fd.ISVISIBLE = Me.ISVISIBLE.Get(context)
        End Sub

    End Class


End Namespace
