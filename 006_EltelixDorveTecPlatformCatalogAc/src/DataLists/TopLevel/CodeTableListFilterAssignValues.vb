' Copies the single FILTERCATEGORY input argument onto a CodeTableList filter data object when the
' workflow has bound an expression to it.
Option Strict On
Option Explicit On
Option Infer On

Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.TopLevel
    ''' <summary>Activity added to a sequence to assign values to it's filter data object.</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
      "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
      "CodeTableList (Filter Assign Values)")> _
    Public NotInheritable Class CodeTableListFilterAssignValues
        Inherits DataListFilterAssignValues(Of WebApiClient.DataLists.TopLevel.CodeTableListFilterData)

        ''' <summary>Assigns values to the filter data object based on the arguments.</summary>
        Protected Overrides Sub AssignValuesToFilterData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As WebApiClient.DataLists.TopLevel.CodeTableListFilterData)
            Dim inArg As System.Activities.Activity
            ' With no expression bound, FILTERCATEGORY on fd keeps whatever value it had. A bound
            ' expression is evaluated against context, and its result, Nothing included, replaces
            ' that value.
            inArg = Me.FILTERCATEGORY.Expression
            If inArg IsNot Nothing Then
                fd.FILTERCATEGORY = Me.FILTERCATEGORY.Get(context)
            End If
        End Sub

        ''' <summary>
        ''' Nullable Guid, so a bound expression can set the filter's category to Nothing.
        ''' </summary>
        Public Property FILTERCATEGORY As System.Activities.InArgument(Of System.Nullable(Of Guid))

    End Class

End Namespace
