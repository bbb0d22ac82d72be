' Standalone workflow activity that writes the State description, abbreviation and inactive flag
' into an existing form-data object, with no load step and no catalog strings. It uses the same
' StateAddFormData type and the same copy rule as StateAddForm.
Imports System.Activities
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.State

    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "StateAddForm (Assign Values)")> _
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class StateAddFormAssignValues
        Inherits FormDataAssignValues(Of WebApiClient.AddForms.State.StateAddFormData)

        Public Property DESCRIPTION As InArgument(Of String)

        Public Property ABBREVIATION As InArgument(Of String)

        Public Property INACTIVE As InArgument(Of Boolean?)

        ''' <summary>
        ''' An argument with no bound expression is skipped. Only the fields a workflow wires up are
        ''' overwritten, and the rest keep their current values, so a partial binding never blanks
        ''' the other fields.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As WebApiClient.AddForms.State.StateAddFormData)
            If Me.DESCRIPTION.Expression IsNot Nothing Then fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
            If Me.ABBREVIATION.Expression IsNot Nothing Then fd.ABBREVIATION = Me.ABBREVIATION.Get(context)
            If Me.INACTIVE.Expression IsNot Nothing Then fd.INACTIVE = Me.INACTIVE.Get(context)
        End Sub

    End Class
End Namespace
