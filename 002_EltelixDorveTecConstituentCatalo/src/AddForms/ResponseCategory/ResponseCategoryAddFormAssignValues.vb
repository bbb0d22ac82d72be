' Workflow activity that writes ID, NAME and SORTMETHODCODE values from the workflow into an
' existing response category add form data object, without loading or saving it. Its copying
' matches the full add form activity: a field changes only when its argument is bound, and fields
' left unbound keep their current values.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ResponseCategory

Imports Eltelix.DorveTec.Server
Imports System.Activities

Namespace AddForms.ResponseCategory

	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ResponseCategoryAddForm (Assign Values)")> Public NotInheritable Class ResponseCategoryAddFormAssignValues
		Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of ResponseCategoryAddFormData)

        Public Property ID() As InArgument(Of Nullable(Of Guid))

        Public Property NAME() As InArgument(Of String)

        Public Property SORTMETHODCODE() As InArgument(Of ResponseCategoryAddFormData.SORTMETHODCODEVALUES)

        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ResponseCategoryAddFormData)

            ' A bound argument whose expression yields Nothing still overwrites fd.ID with
            ' Nothing. Only an unbound argument is skipped.
            If Not(ID.Expression Is Nothing) Then
                fd.ID = ID.Get(context)
            End If

            If Not(NAME.Expression Is Nothing) Then
                fd.NAME = NAME.Get(context)
            End If

            If Not(SORTMETHODCODE.Expression Is Nothing) Then
                fd.SORTMETHODCODE = SORTMETHODCODE.Get(context)
            End If
        End Sub

	End Class
End Namespace
