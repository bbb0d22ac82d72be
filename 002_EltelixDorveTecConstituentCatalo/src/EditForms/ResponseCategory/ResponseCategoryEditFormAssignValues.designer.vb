Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ResponseCategory
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.ResponseCategory

    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ResponseCategoryEditForm (Assign Values)")> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ResponseCategoryEditFormAssignValues
        Inherits FormDataAssignValues(Of ResponseCategoryEditFormData)

        Public Property NAME() As InArgument(Of String)

        Public Property SORTMETHODCODE() As InArgument(Of ResponseCategoryEditFormData.SORTMETHODCODEVALUES)

        Public Property ISINACTIVE() As InArgument(Of Boolean?)


        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ResponseCategoryEditFormData)
            If (Me.NAME.Expression IsNot Nothing) Then
                fd.NAME = Me.NAME.Get(context)
            End If
            If (Me.SORTMETHODCODE.Expression IsNot Nothing) Then
                fd.SORTMETHODCODE = Me.SORTMETHODCODE.Get(context)
            End If
            If (Me.ISINACTIVE.Expression IsNot Nothing) Then
                fd.ISINACTIVE = Me.ISINACTIVE.Get(context)
            End If
        End Sub
    End Class
End Namespace
