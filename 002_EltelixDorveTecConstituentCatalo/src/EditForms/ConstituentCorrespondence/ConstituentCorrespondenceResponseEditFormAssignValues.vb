' Assign-values activity for the constituent correspondence response form data, shown in the
' toolbox with the assign icon. It declares no input arguments and its override has an empty body,
' so running it writes no field and leaves the form data object unchanged.
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.ConstituentCorrespondence
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute),
     "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png",
     "ConstituentCorrespondenceResponseEditForm (Assign Values)")>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class ConstituentCorrespondenceResponseEditFormAssignValues
        Inherits FormDataAssignValues(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentCorrespondence.ConstituentCorrespondenceResponseEditFormData)

        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentCorrespondence.ConstituentCorrespondenceResponseEditFormData)

        End Sub


    End Class
End Namespace
