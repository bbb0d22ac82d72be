' Declares a value-assignment activity for calendar user settings form data that exposes no input
' arguments, so running it leaves the form data unchanged.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.CalendarCatalog
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.CalendarCatalog
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "CalendarUserSettingsEditDataForm (Assign Values)")> Public NotInheritable Class CalendarUserSettingsEditDataFormAssignValues
    Inherits FormDataAssignValues(Of CalendarUserSettingsEditDataFormData)

    ''' <summary>
    ''' With no argument properties declared, there is no field to set on fd.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As CalendarUserSettingsEditDataFormData)
    End Sub
  End Class
End Namespace
