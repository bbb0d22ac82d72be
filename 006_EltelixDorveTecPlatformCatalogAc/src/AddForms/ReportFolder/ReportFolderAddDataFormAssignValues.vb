' Changes report folder add form data that the workflow already holds, setting the folder name,
' parent path and description without loading or saving. Each argument is evaluated and copied
' only when an expression is bound to it. A workflow can therefore update one field, such as the
' parent path, and leave the other two unchanged.
Imports System.CodeDom.Compiler
Imports System.Activities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ReportFolder
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.ReportFolder

    <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ReportFolderAddDataForm (Assign Values)"), _
    CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
    Public NotInheritable Class ReportFolderAddDataFormAssignValues
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of ReportFolderAddDataFormData)

        Public Property FOLDERNAME As System.Activities.InArgument(Of String)

        Public Property PARENTPATH As System.Activities.InArgument(Of String)

        Public Property DESCRIPTION As System.Activities.InArgument(Of String)

        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ReportFolderAddDataFormData)
            Dim activityValue As System.Activities.Activity = Nothing

            ' Each argument property must be set, because Expression is read without a Nothing
            ' check. An unbound argument has no Expression and is skipped.
            activityValue = FOLDERNAME.Expression
            If (activityValue IsNot Nothing) Then
                fd.FOLDERNAME = FOLDERNAME.Get(context)
            End If

            activityValue = PARENTPATH.Expression
            If (activityValue IsNot Nothing) Then
                fd.PARENTPATH = PARENTPATH.Get(context)
            End If

            activityValue = DESCRIPTION.Expression
            If (activityValue IsNot Nothing) Then
                fd.DESCRIPTION = DESCRIPTION.Get(context)
            End If

        End Sub

    End Class

End Namespace
