' Copies values from this activity's bound input arguments onto a BusinessProcessStatusList filter
' data object, one property at a time. Each argument is read only when the workflow has bound an
' expression to it, so an unbound argument leaves the matching filter property as it was.
Option Strict On
Option Explicit On
Option Infer On

Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.TopLevel
    ''' <summary>Activity added to a sequence to assign values to it's filter data object.</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
      "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
      "BusinessProcessStatusList (Filter Assign Values)")> _
    Public NotInheritable Class BusinessProcessStatusListFilterAssignValues
        Inherits DataListFilterAssignValues(Of WebApiClient.DataLists.TopLevel.BusinessProcessStatusListFilterData)

        ''' <summary>Assigns values to the filter data object based on the arguments.</summary>
        Protected Overrides Sub AssignValuesToFilterData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As WebApiClient.DataLists.TopLevel.BusinessProcessStatusListFilterData)
            ' inArg is reused for each argument in turn and is only tested against Nothing; it is
            ' never evaluated itself.
            Dim inArg As System.Activities.Activity
            ' An InArgument with no Expression was never bound in the workflow. Testing Expression
            ' rather than the evaluated value means a bound expression that yields Nothing still
            ' overwrites the filter property.
            inArg = Me.FilterBusinessProcessInstanceID.Expression
            If inArg IsNot Nothing Then
                fd.FilterBusinessProcessInstanceID = Me.FilterBusinessProcessInstanceID.Get(context)
            End If
            inArg = Me.StatusCode.Expression
            If inArg IsNot Nothing Then
                fd.StatusCode = Me.StatusCode.Get(context)
            End If
            inArg = Me.RowsToReturn.Expression
            If inArg IsNot Nothing Then
                fd.RowsToReturn = Me.RowsToReturn.Get(context)
            End If
            ' The date range type and the specific date are checked separately. A specific date is
            ' copied even when no range type is bound, and the reverse also holds.
            inArg = Me.StartedDateRangeType.Expression
            If inArg IsNot Nothing Then
                fd.StartedDateRangeType = Me.StartedDateRangeType.Get(context)
            End If
            inArg = Me.StartedDateSpecificDate.Expression
            If inArg IsNot Nothing Then
                fd.StartedDateSpecificDate = Me.StartedDateSpecificDate.Get(context)
            End If
        End Sub

        ''' <summary>
        ''' Nullable, so a bound expression can supply no instance ID and clear the filter value.
        ''' See the Expression check above.
        ''' </summary>
        Public Property FilterBusinessProcessInstanceID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

        Public Property StatusCode As System.Activities.InArgument(Of WebApiClient.DataLists.TopLevel.BusinessProcessStatusListFilterData.StatusCodeVALUES)

        Public Property RowsToReturn As System.Activities.InArgument(Of WebApiClient.DataLists.TopLevel.BusinessProcessStatusListFilterData.RowsToReturnVALUES)

        Public Property StartedDateRangeType As System.Activities.InArgument(Of WebApiClient.DataLists.TopLevel.BusinessProcessStatusListFilterData.StartedDateRangeTypeVALUES)

        Public Property StartedDateSpecificDate As System.Activities.InArgument(Of System.Nullable(Of Date))

    End Class

End Namespace
