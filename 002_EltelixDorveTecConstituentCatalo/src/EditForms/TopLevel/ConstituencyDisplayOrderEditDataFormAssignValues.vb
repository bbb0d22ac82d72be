Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.TopLevel
    ''' <summary>
    ''' Declares no arguments and has an empty AssignValuesToFormData. The form data passes through
    ''' this step exactly as it was received.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituencyDisplayOrderEditDataForm (Assign Values)")> _
    Public NotInheritable Class ConstituencyDisplayOrderEditDataFormAssignValues
        Inherits FormDataAssignValues(Of WebApiClient.EditForms.TopLevel.ConstituencyDisplayOrderEditDataFormData)
        ''' <summary>
        ''' Assigns Values to Form Data
        ''' </summary>
        ''' <param name="context">The passed in CodeActivityContext</param>
        ''' <param name="fd">The instance of Object to add values to</param>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As WebApiClient.EditForms.TopLevel.ConstituencyDisplayOrderEditDataFormData)
        End Sub

    End Class
End Namespace
