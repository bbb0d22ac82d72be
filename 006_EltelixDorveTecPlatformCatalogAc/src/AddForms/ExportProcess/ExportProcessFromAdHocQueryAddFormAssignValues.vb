' Writes NAME, DESCRIPTION and SITEID into ad-hoc-query export process form data that is already
' in the workflow, with no load or save of its own. The assignment rule is the same as in
' ExportProcessFromAdHocQueryAddForm: a field is written only when its argument is bound.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess

Namespace AddForms.ExportProcess

    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ExportProcessFromAdHocQueryAddForm (Assign Values)"), GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ExportProcessFromAdHocQueryAddFormAssignValues
        Inherits FormDataAssignValues(Of ExportProcessFromAdHocQueryAddFormData)

        Public Property NAME() As InArgument(Of String)
        Public Property DESCRIPTION() As InArgument(Of String)
        Public Property SITEID() As InArgument(Of System.Nullable(Of System.Guid))

        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ExportProcessFromAdHocQueryAddFormData)
            ' Each field is checked separately. Binding only DESCRIPTION, for example, updates
            ' that field and leaves NAME and SITEID as they were. A bound SITEID that yields
            ' Nothing clears the field.
            If NAME.Expression IsNot Nothing Then
                fd.NAME = NAME.Get(context)
            End If

            If DESCRIPTION.Expression IsNot Nothing Then
                fd.DESCRIPTION = DESCRIPTION.Get(context)
            End If
            If SITEID.Expression IsNot Nothing Then
                fd.SITEID = SITEID.Get(context)
            End If
        End Sub
    End Class
End Namespace
