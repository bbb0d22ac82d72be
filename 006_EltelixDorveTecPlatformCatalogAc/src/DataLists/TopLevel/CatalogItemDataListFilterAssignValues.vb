' Copies the RECORDTYPE and ITEMTYPE input arguments onto a CatalogItemDataList filter data
' object. It skips any argument that has no expression bound, so that filter property keeps its
' prior value.
Option Strict On
Option Explicit On
Option Infer On

Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.TopLevel
    ''' <summary>Activity added to a sequence to assign values to it's filter data object.</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
      "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
      "CatalogItemDataList (Filter Assign Values)")> _
    Public NotInheritable Class CatalogItemDataListFilterAssignValues
        Inherits DataListFilterAssignValues(Of WebApiClient.DataLists.TopLevel.CatalogItemDataListFilterData)

        ''' <summary>Assigns values to the filter data object based on the arguments.</summary>
        Protected Overrides Sub AssignValuesToFilterData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As WebApiClient.DataLists.TopLevel.CatalogItemDataListFilterData)
            Dim inArg As System.Activities.Activity
            ' RECORDTYPE is checked before ITEMTYPE, but the two assignments are separate, and one
            ' being unbound does not stop the other.
            inArg = Me.RECORDTYPE.Expression
            If inArg IsNot Nothing Then
                fd.RECORDTYPE = Me.RECORDTYPE.Get(context)
            End If
            inArg = Me.ITEMTYPE.Expression
            If inArg IsNot Nothing Then
                fd.ITEMTYPE = Me.ITEMTYPE.Get(context)
            End If
        End Sub

        ''' <summary>
        ''' Nullable Guid, so a bound expression that yields Nothing is copied as Nothing.
        ''' </summary>
        Public Property RECORDTYPE As System.Activities.InArgument(Of System.Nullable(Of Guid))

        ''' <summary>
        ''' Nullable Integer, so a bound expression may hand the filter Nothing instead of a number.
        ''' </summary>
        Public Property ITEMTYPE As System.Activities.InArgument(Of System.Nullable(Of Integer))

    End Class

End Namespace
