' Copies the SITEFILTERMODE workflow argument into a ConstituentNameFormatsList2FilterData object,
' but only when the argument has a bound expression.
Imports System.Activities

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.Constituent

<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0"),  _
ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentNameFormatsList2 (Filter Assign Values)") > _
    Public NotInheritable Class [ConstituentNameFormatsList2FilterAssignValues]

    Inherits DataListFilterAssignValues(Of ConstituentNameFormatsList2FilterData)

    Public Property [SITEFILTERMODE] As InArgument(Of ConstituentNameFormatsList2FilterData.SITEFILTERMODEVALUES)

    Protected Overrides Sub AssignValuesToFilterData(
            ByVal context As CodeActivityContext,
            ByVal fd As ConstituentNameFormatsList2FilterData)

        ' Without a bound expression, the field keeps whatever value fd already had rather than
        ' being reset to the enum's default.
        If Me.SITEFILTERMODE.Expression IsNot Nothing Then
            fd.SITEFILTERMODE = Me.SITEFILTERMODE.Get(context)
        End If

    End Sub
End Class
End Namespace
