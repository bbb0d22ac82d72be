' Provides only the assign step for the constituent match settings form data. It copies the
' overall match threshold and the duplicate search flag onto an existing form data object whenever
' their arguments are bound. It neither loads nor saves, so a workflow can place it between the
' Load and Save activities for the same data type.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.TopLevel
    <CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentMatchPercentageConfigurationEditForm (Assign Values)")> _
    Public NotInheritable Class ConstituentMatchPercentageConfigurationEditFormAssignValues
        Inherits FormDataAssignValues(Of WebApiClient.EditForms.TopLevel.ConstituentMatchPercentageConfigurationEditFormData)
        ''' <summary>
        ''' Assigns Values to Form Data
        ''' </summary>
        ''' <param name="context">The passed in CodeActivityContext</param>
        ''' <param name="fd">The instance of Object to add values to</param>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As WebApiClient.EditForms.TopLevel.ConstituentMatchPercentageConfigurationEditFormData)

            ' The bound-only rules are identical to the combined form: a bound Decimal threshold
            ' always writes a number, while an unbound one leaves the existing value in place.
            If Not OVERALLMATCHTHRESHOLD.Expression Is Nothing Then
                fd.OVERALLMATCHTHRESHOLD = OVERALLMATCHTHRESHOLD.Get(context)
            End If

            If Not DUPLICATESEARCHENABLED.Expression Is Nothing Then
                fd.DUPLICATESEARCHENABLED = DUPLICATESEARCHENABLED.Get(context)
            End If

        End Sub

        Public Property OVERALLMATCHTHRESHOLD As InArgument(Of Decimal)
        Public Property DUPLICATESEARCHENABLED As InArgument(Of Nullable(Of Boolean))
    End Class
End Namespace
