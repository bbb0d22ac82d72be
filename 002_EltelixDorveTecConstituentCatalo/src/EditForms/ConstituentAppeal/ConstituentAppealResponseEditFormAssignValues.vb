' Standalone assign-values activity for the constituent appeal response form data, matching the
' edit form's empty assignment step because no input arguments are declared.
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentAppeal

Namespace EditForms.ConstituentAppeal
 <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentAppealResponseEditForm (Assign Values)")> _
 <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
 Public NotInheritable Class ConstituentAppealResponseEditFormAssignValues
  Inherits FormDataAssignValues(Of ConstituentAppealResponseEditFormData)

  ''' <summary>
  ''' Leaves fd unchanged, since there are no arguments whose values could be copied onto it.
  ''' </summary>
  Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, ByVal fd As ConstituentAppealResponseEditFormData)


  End Sub
End Class
End Namespace
