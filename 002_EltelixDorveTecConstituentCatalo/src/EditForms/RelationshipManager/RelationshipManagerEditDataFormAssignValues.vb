' Writes a bound FUNDRAISERID onto existing relationship manager form data without loading or
' saving, using the same rule as RelationshipManagerEditDataForm.
#Region "Namespaces"

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.RelationshipManager
#End Region

Namespace EditForms.RelationshipManager
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "RelationshipManagerEditDataForm (Assign Values)")> _
Public NotInheritable Class RelationshipManagerEditDataFormAssignValues
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.RelationshipManager.RelationshipManagerEditDataFormData)
        
Property FUNDRAISERID As System.Activities.InArgument(Of System.Nullable(Of System.Guid))

        ''' <summary>
        ''' Skips the assignment when FUNDRAISERID has no expression, so an unbound argument leaves
        ''' fd.FUNDRAISERID as it was, while a bound Nothing clears it.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.RelationshipManager.RelationshipManagerEditDataFormData)
If Me.FUNDRAISERID.Expression IsNot Nothing Then fd.FUNDRAISERID = Me.FUNDRAISERID.Get(context)
End Sub
End Class
End Namespace
