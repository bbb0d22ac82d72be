' Workflow activity that sets the country list filter's include-inactive flag from an optional
' argument. The override writes into the filter object that it receives, and only when the
' argument has an expression bound.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.DataLists.TopLevel

Namespace DataLists.TopLevel

    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "CountryList (Filter Assign Values)")> _
    Public NotInheritable Class CountryListFilterAssignValues
        Inherits DataListFilterAssignValues(Of CountryListFilterData)

        Public Property INCLUDEINACTIVE As System.Activities.InArgument(Of System.Nullable(Of Boolean))

        Protected Overrides Sub AssignValuesToFilterData(context As System.Activities.CodeActivityContext, fd As CountryListFilterData)

            ' An unbound argument leaves the flag untouched. A bound one that evaluates to Nothing
            ' writes Nothing into fd.INCLUDEINACTIVE.
            If (Me.INCLUDEINACTIVE.Expression IsNot Nothing) Then
                fd.INCLUDEINACTIVE = Me.INCLUDEINACTIVE.Get(context)
            End If
        End Sub

    End Class

End Namespace
