' Sets SPECID and ITEMTYPE on a CatalogSingleItemDataList filter data object from this activity's
' input arguments. An argument is evaluated only when an expression is bound to it; otherwise the
' filter property is left untouched.
Option Strict On
Option Explicit On
Option Infer On

Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.TopLevel
    ''' <summary>Activity added to a sequence to assign values to it's filter data object.</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
      "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
      "CatalogSingleItemDataList (Filter Assign Values)")> _
    Public NotInheritable Class CatalogSingleItemDataListFilterAssignValues
        Inherits DataListFilterAssignValues(Of WebApiClient.DataLists.TopLevel.CatalogSingleItemDataListFilterData)

        ''' <summary>Assigns values to the filter data object based on the arguments.</summary>
        Protected Overrides Sub AssignValuesToFilterData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As WebApiClient.DataLists.TopLevel.CatalogSingleItemDataListFilterData)
            Dim inArg As System.Activities.Activity
            ' Checking Expression instead of the result separates "not bound" from "bound but
            ' evaluates to Nothing". Only the first case skips the assignment.
            inArg = Me.SPECID.Expression
            If inArg IsNot Nothing Then
                fd.SPECID = Me.SPECID.Get(context)
            End If
            inArg = Me.ITEMTYPE.Expression
            If inArg IsNot Nothing Then
                fd.ITEMTYPE = Me.ITEMTYPE.Get(context)
            End If
        End Sub

        ''' <summary>
        ''' Nullable Guid, so a bound expression may supply Nothing for SPECID.
        ''' </summary>
        Public Property SPECID As System.Activities.InArgument(Of System.Nullable(Of Guid))

        ''' <summary>
        ''' Here ITEMTYPE is a nullable Integer, not the string ITEMTYPE of the catalog browser
        ''' list.
        ''' </summary>
        Public Property ITEMTYPE As System.Activities.InArgument(Of System.Nullable(Of Integer))

    End Class

End Namespace
