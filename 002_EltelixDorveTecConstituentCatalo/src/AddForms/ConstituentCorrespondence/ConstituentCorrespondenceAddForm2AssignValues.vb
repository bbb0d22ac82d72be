' Defines a workflow activity that only writes values into an existing
' ConstituentCorrespondenceAddForm2Data object; it has no load step or catalog spec of its own.
' Each of the three arguments is copied only when an expression is bound to it.
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentCorrespondence
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.ConstituentCorrespondence

<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentCorrespondenceAddForm2 (Assign Values)")> _
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentCorrespondenceAddForm2AssignValues
    Inherits FormDataAssignValues(Of ConstituentCorrespondenceAddForm2Data)

    Public Property CORRESPONDENCECODEID As InArgument(Of Guid?)

    Public Property DATESENT As InArgument(Of DateTime?)

    Public Property COMMENTS As InArgument(Of String)

    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ConstituentCorrespondenceAddForm2Data)
        ' Skipping an unbound argument keeps the field's current value. A bound argument that
        ' evaluates to Nothing still overwrites it.
        If Me.CORRESPONDENCECODEID.Expression IsNot Nothing Then
            fd.CORRESPONDENCECODEID = Me.CORRESPONDENCECODEID.Get(context)
        End If

        If Me.DATESENT.Expression IsNot Nothing Then
            fd.DATESENT = Me.DATESENT.Get(context)
        End If

        If Me.COMMENTS.Expression IsNot Nothing Then
            fd.COMMENTS = Me.COMMENTS.Get(context)
        End If

    End Sub

End Class

End Namespace
