' Assigns a FUNDRAISERID value onto an existing RelationshipManagerAddDataFormData and does no
' load or save of its own. Unlike the other activities for this form, it has no Designer
' attribute.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities

Namespace AddForms.RelationshipManager
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "RelationshipManagerAddDataForm (Assign Values)")> _
Public NotInheritable Class RelationshipManagerAddDataFormAssignValues
    Inherits FormDataAssignValues(Of WebApiClient.AddForms.RelationshipManager.RelationshipManagerAddDataFormData)

    Public Property FUNDRAISERID As InArgument(Of Guid?)

    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As WebApiClient.AddForms.RelationshipManager.RelationshipManagerAddDataFormData)
        ' When the argument is unbound, fd.FUNDRAISERID keeps its current value; a bound
        ' expression that yields Nothing overwrites it.
        If FUNDRAISERID.Expression IsNot Nothing Then
            fd.FUNDRAISERID = FUNDRAISERID.Get(context)
        End If
    End Sub

End Class
End Namespace
