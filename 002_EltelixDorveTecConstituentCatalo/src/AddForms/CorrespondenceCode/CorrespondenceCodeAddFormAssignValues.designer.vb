Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.CorrespondenceCode
Imports Eltelix.DorveTec.Workflow.CatalogActivities


Namespace AddForms.CorrespondenceCode

  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
   Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "CorrespondenceCodeAddForm (Assign Values)")> _
  Public NotInheritable Class CorrespondenceCodeAddFormAssignValues
    Inherits FormDataAssignValues(Of CorrespondenceCodeAddFormData)

    Public Property NAME As System.Activities.InArgument(Of String)
    Public Property DESCRIPTION As System.Activities.InArgument(Of String)
    Public Property CATEGORYCODEID As System.Activities.InArgument(Of Guid?)
    Public Property SITEID As System.Activities.InArgument(Of Guid?)

    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As CorrespondenceCodeAddFormData)

      If NAME.Expression IsNot Nothing Then
        fd.NAME = NAME.Get(context)
      End If

      If DESCRIPTION.Expression IsNot Nothing Then
        fd.DESCRIPTION = DESCRIPTION.Get(context)
      End If

      If CATEGORYCODEID.Expression IsNot Nothing Then
        fd.CATEGORYCODEID = CATEGORYCODEID.Get(context)
      End If

      If SITEID.Expression IsNot Nothing Then
        fd.SITEID = SITEID.Get(context)
      End If

    End Sub

  End Class

End Namespace
