Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ResponseCategory
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.ResponseCategory

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ResponseOrderForm (Assign Values)")> _
    Public NotInheritable Class ResponseOrderFormAssignValues
        Inherits FormDataAssignValues(Of ResponseOrderFormData)

        Public Property ID() As InArgument(Of Guid?)


        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ResponseOrderFormData)
            If (Me.ID.Expression IsNot Nothing) Then
                fd.ID = Me.ID.Get(context)
            End If
        End Sub
    End Class
End Namespace
