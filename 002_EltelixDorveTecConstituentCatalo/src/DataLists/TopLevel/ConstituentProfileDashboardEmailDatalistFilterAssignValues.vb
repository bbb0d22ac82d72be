' Copies bound workflow values for CONSTITUENTID and ISVISIBLE into an email datalist filter
' object. ConstituentProfileDashboardEmailDatalistLoad takes a filter of the same type through
' FilterData, so a filter filled here can drive that activity's query.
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
    "ConstituentProfileDashboardEmailDatalist (Filter Assign Values)" _
    )> _
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentProfileDashboardEmailDatalistFilterAssignValues
        Inherits DataListFilterAssignValues(Of ConstituentProfileDashboardEmailDatalistFilterData)

        Public Property CONSTITUENTID As InArgument(Of Nullable(Of Guid))

        ''' <summary>
        ''' Nullable visibility flag.
        ''' </summary>
        Public Property ISVISIBLE As InArgument(Of Nullable(Of Boolean))

        ''' <summary>
        ''' A field is written only when its argument's Expression is set. Unbound arguments leave
        ''' fd's existing value in place. A bound argument replaces it, and a bound value of Nothing
        ''' clears the field.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFilterData(ByVal context As CodeActivityContext, ByVal fd As ConstituentProfileDashboardEmailDatalistFilterData)
            Dim arg As Activity
            arg = Me.CONSTITUENTID.Expression
            If (Not (arg) Is Nothing) Then fd.CONSTITUENTID = Me.CONSTITUENTID.Get(context)
            arg = Me.ISVISIBLE.Expression
            If (Not (arg) Is Nothing) Then fd.ISVISIBLE = Me.ISVISIBLE.Get(context)
        End Sub

    End Class


End Namespace
