' A workflow activity that writes the INCLUDEINACTIVE flag onto a ResponseListFilterData object
' for the response list query. The flag is assigned only when the argument has a bound expression,
' which lets an unbound argument leave the filter's current value in place.
#Region "Auto Generated"
Option Strict On
Option Explicit On
Option Infer Off

Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel.Design

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.ResponseCategory

Namespace DataLists.ResponseCategory

    ''' <summary>
    ''' Assign values to the ResponseListFilterData.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ResponseList (Filter Assign Values)")>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class ResponseListFilterAssignValues
        Inherits DataListFilterAssignValues(Of ResponseListFilterData)

        ''' <summary>
        ''' Nullable Boolean, so True, False or Nothing can be written to the filter.
        ''' </summary>
        Public Property INCLUDEINACTIVE As InArgument(Of Boolean?)

        Protected Overrides Sub AssignValuesToFilterData(context As System.Activities.CodeActivityContext, ByVal fd As ResponseListFilterData)

            ' Only the binding is tested. A bound expression that yields Nothing still clears
            ' fd.INCLUDEINACTIVE, while an unbound argument leaves it untouched.
            If (Not INCLUDEINACTIVE.Expression Is Nothing) Then
                fd.INCLUDEINACTIVE = INCLUDEINACTIVE.Get(context)
            End If

        End Sub

    End Class

End Namespace
#End Region
