' Fills a CatalogBrowserList filter data object from this activity's input arguments, which a
' workflow binds to expressions. Each of the four arguments is copied only when it has an
' expression bound, so an unbound one leaves the existing filter value in place.
Option Strict On
Option Explicit On
Option Infer On

Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.TopLevel
    ''' <summary>Activity added to a sequence to assign values to it's filter data object.</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
      "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
      "CatalogBrowserList (Filter Assign Values)")> _
    Public NotInheritable Class CatalogBrowserListFilterAssignValues
        Inherits DataListFilterAssignValues(Of WebApiClient.DataLists.TopLevel.CatalogBrowserListFilterData)

        ''' <summary>Assigns values to the filter data object based on the arguments.</summary>
        Protected Overrides Sub AssignValuesToFilterData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As WebApiClient.DataLists.TopLevel.CatalogBrowserListFilterData)
            Dim inArg As System.Activities.Activity
            ' A bound expression is copied whatever it evaluates to, including Nothing, and
            ' overwrites any earlier ITEMTYPE.
            inArg = Me.ITEMTYPE.Expression
            If inArg IsNot Nothing Then
                fd.ITEMTYPE = Me.ITEMTYPE.Get(context)
            End If
            inArg = Me.SOURCE.Expression
            If inArg IsNot Nothing Then
                fd.SOURCE = Me.SOURCE.Get(context)
            End If
            inArg = Me.AUTHOR.Expression
            If inArg IsNot Nothing Then
                fd.AUTHOR = Me.AUTHOR.Get(context)
            End If
            ' EXCLUDEDLOADEDITEMS is a nullable Boolean, so a bound expression can pass Nothing
            ' through to the filter as well as True or False.
            inArg = Me.EXCLUDEDLOADEDITEMS.Expression
            If inArg IsNot Nothing Then
                fd.EXCLUDEDLOADEDITEMS = Me.EXCLUDEDLOADEDITEMS.Get(context)
            End If
        End Sub

        ''' <summary>
        ''' The three string arguments are plain InArgument(Of String), so they carry Nothing
        ''' directly rather than through a nullable wrapper.
        ''' </summary>
        Public Property ITEMTYPE As System.Activities.InArgument(Of String)

        Public Property SOURCE As System.Activities.InArgument(Of String)

        Public Property AUTHOR As System.Activities.InArgument(Of String)

        Public Property EXCLUDEDLOADEDITEMS As System.Activities.InArgument(Of System.Nullable(Of Boolean))

    End Class

End Namespace
