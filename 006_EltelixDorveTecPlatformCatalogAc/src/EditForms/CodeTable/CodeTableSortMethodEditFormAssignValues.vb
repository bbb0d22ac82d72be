' Standalone value-assignment step for code table sort method form data, carrying the same single
' SORTMETHOD input as the combined form activity.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.CodeTable
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.CodeTable
  <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "CodeTableSortMethodEditForm (Assign Values)")> <GeneratedCode("BBMetalWeb", "2010.7.1.0")> Public NotInheritable Class CodeTableSortMethodEditFormAssignValues
    Inherits FormDataAssignValues(Of CodeTableSortMethodEditFormData)

    Public Property SORTMETHOD As InArgument(Of CodeTableSortMethodEditFormData.SORTMETHODVALUES)

    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As CodeTableSortMethodEditFormData)
      ' Same rule as the combined form: an argument with no bound expression leaves fd.SORTMETHOD
      ' untouched.
      If Me.SORTMETHOD.Expression IsNot Nothing Then fd.SORTMETHOD = SORTMETHOD.Get(context)
    End Sub
  End Class
End Namespace
