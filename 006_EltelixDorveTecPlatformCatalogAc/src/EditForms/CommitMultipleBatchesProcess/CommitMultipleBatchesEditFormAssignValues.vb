' Copies workflow inputs onto commit multiple batches form data when the assignment activity runs,
' with one argument per field. Each of the seven fields is written only if its argument has a
' bound expression. A workflow can therefore change a subset of fields and keep the rest of fd as
' it was.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.CommitMultipleBatchesProcess
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.CommitMultipleBatchesProcess
  <GeneratedCode("BBMetalWeb", "2010.7.1.0")> <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "CommitMultipleBatchesEditForm (Assign Values)")> Public NotInheritable Class CommitMultipleBatchesEditFormAssignValues
    Inherits FormDataAssignValues(Of CommitMultipleBatchesEditFormData)

    ''' <summary>
    ''' Like the nullable Guid and Boolean inputs below, these String inputs let a bound expression
    ''' write Nothing into a field, which an unbound argument never does.
    ''' </summary>
    Public Property NAME As System.Activities.InArgument(Of String)
    Public Property DESCRIPTION As System.Activities.InArgument(Of String)
    Public Property SELECTIONID As InArgument(Of Guid?)
    Public Property CREATEOUTPUTSELECTION As InArgument(Of Boolean?)
    Public Property CREATEEXCEPTIONBATCHES As InArgument(Of Boolean?)
    Public Property PURGEBATCHES As InArgument(Of Boolean?)
    Public Property CREATEBATCHCONTROLREPORTS As InArgument(Of Boolean?)

    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As CommitMultipleBatchesEditFormData)
      ' Example: with only NAME bound to "Nightly" and PURGEBATCHES bound to True, fd.NAME and
      ' fd.PURGEBATCHES change, while DESCRIPTION, SELECTIONID and the other flags keep their
      ' values.
      If NAME.Expression IsNot Nothing Then fd.NAME = NAME.Get(context)
      If DESCRIPTION.Expression IsNot Nothing Then fd.DESCRIPTION = DESCRIPTION.Get(context)
      If SELECTIONID.Expression IsNot Nothing Then fd.SELECTIONID = SELECTIONID.Get(context)
      If CREATEOUTPUTSELECTION.Expression IsNot Nothing Then fd.CREATEOUTPUTSELECTION = CREATEOUTPUTSELECTION.Get(context)
      If CREATEEXCEPTIONBATCHES.Expression IsNot Nothing Then fd.CREATEEXCEPTIONBATCHES = CREATEEXCEPTIONBATCHES.Get(context)
      If PURGEBATCHES.Expression IsNot Nothing Then fd.PURGEBATCHES = PURGEBATCHES.Get(context)
      If CREATEBATCHCONTROLREPORTS.Expression IsNot Nothing Then fd.CREATEBATCHCONTROLREPORTS = CREATEBATCHCONTROLREPORTS.Get(context)
    End Sub
  End Class
End Namespace
