' Copies bound workflow values for CONSTITUENTID and ISVISIBLE into an educational history
' datalist filter object. ConstituentProfileDashboardEducationalHistoryDatalistLoad takes a filter
' of this same type through FilterData, so fields set here reach that activity's query.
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
    "ConstituentProfileDashboardEducationalHistoryDatalist (Filter Assign Values)" _
    )> _
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentProfileDashboardEducationalHistoryDatalistFilterAssignValues
        Inherits DataListFilterAssignValues(Of ConstituentProfileDashboardEducationalHistoryDatalistFilterData)

        ''' <summary>
        ''' Nullable constituent key, so a bound expression can produce Nothing.
        ''' </summary>
        Public Property CONSTITUENTID As InArgument(Of Nullable(Of Guid))

        Public Property ISVISIBLE As InArgument(Of Nullable(Of Boolean))

        ''' <summary>
        ''' Bound arguments, those with a non-null Expression, are copied into fd. Unbound ones are
        ''' skipped, so fd keeps its earlier value. For example, binding CONSTITUENTID alone leaves
        ''' fd.ISVISIBLE as fd already held it.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As ConstituentProfileDashboardEducationalHistoryDatalistFilterData)
            Dim arg As Activity
            arg = Me.CONSTITUENTID.Expression
            If (Not (arg) Is Nothing) Then fd.CONSTITUENTID = Me.CONSTITUENTID.Get(context)
            arg = Me.ISVISIBLE.Expression
            If (Not (arg) Is Nothing) Then fd.ISVISIBLE = Me.ISVISIBLE.Get(context)
        End Sub

    End Class


End Namespace
