' Standalone workflow activity that writes the SQL view spec XML into an existing form-data
' object. It uses the same copy rule as the combined add-form activity but has no load step and no
' catalog strings.
Imports System.Activities
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.SqlView

    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "SQLViewSpecAddDataForm (Assign Values)")> _
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class SQLViewSpecAddDataFormAssignValues
        Inherits FormDataAssignValues(Of WebApiClient.AddForms.SqlView.SQLViewSpecAddDataFormData)

        Public Property SQLVIEWSPECXML As InArgument(Of String)

        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As WebApiClient.AddForms.SqlView.SQLViewSpecAddDataFormData)
            ' When no expression is bound the assignment is skipped, so the field keeps its
            ' current value.
            If Me.SQLVIEWSPECXML.Expression IsNot Nothing Then fd.SQLVIEWSPECXML = Me.SQLVIEWSPECXML.Get(context)
        End Sub

    End Class
End Namespace
