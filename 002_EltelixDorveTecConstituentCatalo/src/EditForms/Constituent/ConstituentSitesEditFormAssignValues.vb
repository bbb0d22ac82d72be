' Assign-values activity for the constituent sites form. Its override has an empty body, so the
' form data object it receives comes out unchanged, and it declares no arguments to bind.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Constituent
    ''' <summary>
    ''' The toolbox label is the form name plus (Assign Values), with the assign image resource
    ''' shared by the other assign activities here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentSitesEditForm (Assign Values)")>
    Public NotInheritable Class ConstituentSitesEditFormAssignValues
        Inherits FormDataAssignValues(Of ConstituentSitesEditFormData)

        ''' <summary>
        ''' Initializes the data form fields based on parameter values
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentSitesEditFormData)

        End Sub
    End Class
End Namespace
