' Assigns ID, RESPONSE and CODE onto an existing ResponseAddFormData without loading or saving it,
' using the same skip-if-unbound checks as ResponseAddForm.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities

Namespace AddForms.Response
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ResponseAddForm (Assign Values)")> _
Public NotInheritable Class ResponseAddFormAssignValues
    Inherits FormDataAssignValues(Of WebApiClient.AddForms.Response.ResponseAddFormData)

    Public Property ID As InArgument(Of Guid?)

    Public Property RESPONSE As InArgument(Of String)

    Public Property CODE As InArgument(Of String)

    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As WebApiClient.AddForms.Response.ResponseAddFormData)
        ' An unbound argument leaves its field unchanged, so binding ID alone to a Guid sets fd.ID
        ' and nothing else.
        If ID.Expression IsNot Nothing Then
            fd.ID = ID.Get(context)
        End If

        If RESPONSE.Expression IsNot Nothing Then
            fd.RESPONSE = RESPONSE.Get(context)
        End If

        If CODE.Expression IsNot Nothing Then
            fd.CODE = CODE.Get(context)
        End If
    End Sub

End Class

End Namespace
