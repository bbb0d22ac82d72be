' Copies the SITEFILTERMODE workflow argument into a ConstituentNameFormatsListFilterData object
' when that argument has a bound expression. It mirrors
' ConstituentNameFormatsList2FilterAssignValues but targets the first name formats list's filter
' type.
Imports System.Activities

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace DataLists.Constituent

<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentNameFormatsList (Filter Assign Values)"), _
System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class [ConstituentNameFormatsListFilterAssignValues]

    Inherits DataListFilterAssignValues(Of ConstituentNameFormatsListFilterData)

    Public Property [SITEFILTERMODE] As InArgument(Of ConstituentNameFormatsListFilterData.SITEFILTERMODEVALUES)

    Protected Overrides Sub AssignValuesToFilterData(
            ByVal context As CodeActivityContext,
            ByVal fd As ConstituentNameFormatsListFilterData)

        ' An unbound argument is skipped, so fd keeps its existing SITEFILTERMODE value.
        If Me.SITEFILTERMODE.Expression IsNot Nothing Then
            fd.SITEFILTERMODE = Me.SITEFILTERMODE.Get(context)
        End If

    End Sub
End Class
End Namespace
