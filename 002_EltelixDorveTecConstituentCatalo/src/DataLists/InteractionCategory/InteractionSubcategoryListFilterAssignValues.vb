' A workflow activity that sets the INCLUDEINACTIVE flag on an
' InteractionSubcategoryListFilterData object. The flag is copied only when the argument has a
' bound expression, so an unbound argument leaves the filter as it was.
#Region "Auto Generated"
Option Strict On
Option Explicit On
Option Infer Off

Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel.Design

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.InteractionCategory

Namespace DataLists.InteractionCategory

    ''' <summary>
    ''' Assign values to the InteractionSubcategoryListFilterData.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "InteractionSubcategoryList (Filter Assign Values)")>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class InteractionSubcategoryListFilterAssignValues
        Inherits DataListFilterAssignValues(Of InteractionSubcategoryListFilterData)

        ''' <summary>
        ''' The type is nullable Boolean, so three states can reach the filter: True, False, or
        ''' Nothing.
        ''' </summary>
        Public Property INCLUDEINACTIVE As InArgument(Of Boolean?)

        Protected Overrides Sub AssignValuesToFilterData(context As System.Activities.CodeActivityContext, ByVal fd As InteractionSubcategoryListFilterData)

            ' The check is on the binding, not the value. A bound expression that evaluates to
            ' Nothing writes Nothing into fd.INCLUDEINACTIVE, while an unbound argument does not
            ' touch it.
            If (Not INCLUDEINACTIVE.Expression Is Nothing) Then
                fd.INCLUDEINACTIVE = INCLUDEINACTIVE.Get(context)
            End If

        End Sub

    End Class

End Namespace
#End Region
