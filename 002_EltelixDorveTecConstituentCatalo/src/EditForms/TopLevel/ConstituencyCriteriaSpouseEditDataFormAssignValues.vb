' Provides only the assign step for the spouse constituency criteria form data. It sets
' SPOUSEISCONSTITUENT on an existing form data object and neither loads nor saves. A workflow can
' place it between the Load and Save activities for the same data type.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.TopLevel
    <CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituencyCriteriaSpouseEditDataForm (Assign Values)")> _
    Public NotInheritable Class ConstituencyCriteriaSpouseEditDataFormAssignValues
        Inherits FormDataAssignValues(Of WebApiClient.EditForms.TopLevel.ConstituencyCriteriaSpouseEditDataFormData)
        ''' <summary>
        ''' Assigns Values to Form Data
        ''' </summary>
        ''' <param name="context">The passed in CodeActivityContext</param>
        ''' <param name="fd">The instance of Object to add values to</param>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As WebApiClient.EditForms.TopLevel.ConstituencyCriteriaSpouseEditDataFormData)

            ' This uses the same bound-only rule as the combined form activity, so the two behave
            ' alike when the argument is left unbound.
            If Not SPOUSEISCONSTITUENT.Expression Is Nothing Then
                fd.SPOUSEISCONSTITUENT = SPOUSEISCONSTITUENT.Get(context)
            End If
        End Sub

        Public Property SPOUSEISCONSTITUENT As InArgument(Of Nullable(Of Boolean))
    End Class
End Namespace
