' Sets the page ID, report caption and context-ID parameter name on page action group report
' action form data that the workflow already holds, and neither loads nor saves that data. Each of
' the three arguments is written to the form data only when an expression is bound to it. A
' workflow can therefore change some fields and leave the rest untouched.
Imports System.CodeDom.Compiler
Imports System.Activities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.PageActionGroup
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.PageActionGroup
    
    <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "PageActionGroupReportActionAddForm (Assign Values)")>  _
    <GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>  _
    Public NotInheritable Class PageActionGroupReportActionAddFormAssignValues
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of PageActionGroupReportActionAddFormData)
        
        Public Property PAGEID As InArgument(Of System.Nullable(Of System.Guid))
        
        Public Property REPORTCAPTION As InArgument(Of String)
        
        Public Property CONTEXTIDPARAMETERNAME As InArgument(Of String)
        
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As PageActionGroupReportActionAddFormData)
            Dim activityValue as System.Activities.Activity = Nothing
            
            ' An unbound argument has no Expression and is skipped. A bound argument is evaluated
            ' in the current context, and its result replaces the field, even when that result is
            ' Nothing.
            activityValue = PAGEID.Expression
            If (activityValue IsNot Nothing) Then
                fd.PAGEID = PAGEID.Get(context)
            End If
            
            activityValue = REPORTCAPTION.Expression
            If (activityValue IsNot Nothing) Then
                fd.REPORTCAPTION = REPORTCAPTION.Get(context)
            End If
            
            activityValue = CONTEXTIDPARAMETERNAME.Expression
            If (activityValue IsNot Nothing) Then
                fd.CONTEXTIDPARAMETERNAME = CONTEXTIDPARAMETERNAME.Get(context)
            End If
            
        End Sub
        
    End Class
    
End Namespace
