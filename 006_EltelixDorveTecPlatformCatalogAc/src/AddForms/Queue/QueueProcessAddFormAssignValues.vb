' Assigns values to queue process add form data that already exists in the workflow, and neither
' loads nor saves that data. The name, description, site ID and site-required arguments are each
' copied to the form data only when an expression is bound to them. Fields whose arguments are not
' bound keep their current values.
Imports System.CodeDom.Compiler
Imports System.Activities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Queue
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.Queue
    
    <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "QueueProcessAddForm (Assign Values)")>  _
    <GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>  _
    Public NotInheritable Class QueueProcessAddFormAssignValues
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of QueueProcessAddFormData)
        
        Public Property NAME As InArgument(Of String)
        
        Public Property DESCRIPTION As InArgument(Of String)
        
        Public Property SITEID As InArgument(Of System.Nullable(Of System.Guid))
        
        Public Property SITEREQUIRED As InArgument(Of System.Nullable(Of Boolean))
        
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As QueueProcessAddFormData)
            ' Holds each argument's bound expression in turn. Nothing here means the argument was
            ' never bound in the workflow.
            Dim activityValue as System.Activities.Activity = Nothing
            
            activityValue = NAME.Expression
            If (activityValue IsNot Nothing) Then
                fd.NAME = NAME.Get(context)
            End If
            
            activityValue = DESCRIPTION.Expression
            If (activityValue IsNot Nothing) Then
                fd.DESCRIPTION = DESCRIPTION.Get(context)
            End If
            
            activityValue = SITEID.Expression
            If (activityValue IsNot Nothing) Then
                fd.SITEID = SITEID.Get(context)
            End If
            
            activityValue = SITEREQUIRED.Expression
            If (activityValue IsNot Nothing) Then
                ' A bound expression that returns Nothing sets fd.SITEREQUIRED to Nothing, which
                ' is different from leaving the argument unbound.
                fd.SITEREQUIRED = SITEREQUIRED.Get(context)
            End If
            
        End Sub
        
    End Class
    
End Namespace
