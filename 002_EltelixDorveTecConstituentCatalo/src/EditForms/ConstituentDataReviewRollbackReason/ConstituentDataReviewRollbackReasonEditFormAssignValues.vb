' Assign-values activity for the rollback reason form data. It carries the same two string inputs
' and the same copying rule as the full edit form activity. Each field is overwritten only when
' its argument has an expression bound, so an unbound CODE or DESCRIPTION keeps the value already
' in fd.
Imports Eltelix.DorveTec.Workflow
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports System.ComponentModel
Imports System.Activities

Namespace EditForms.ConstituentDataReviewRollbackReason

    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), _
     "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
     "ConstituentDataReviewRollbackReasonEditForm (Assign Values)")>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class ConstituentDataReviewRollbackReasonEditFormAssignValues
        Inherits FormDataAssignValues(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDataReviewRollbackReason.ConstituentDataReviewRollbackReasonEditFormData)

        Public Property CODE As InArgument(Of String)

        Public Property DESCRIPTION As InArgument(Of String)

        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDataReviewRollbackReason.ConstituentDataReviewRollbackReasonEditFormData)

            ' A bound expression that yields Nothing is still written and replaces the existing
            ' value.
            If Me.CODE.Expression IsNot Nothing Then fd.CODE = Me.CODE.Get(context)
            If Me.DESCRIPTION.Expression IsNot Nothing Then fd.DESCRIPTION = Me.DESCRIPTION.Get(context)

        End Sub

    End Class

End Namespace
