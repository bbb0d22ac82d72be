' Wraps the page action group report action add form as a workflow activity with three optional
' inputs: a nullable page ID, a report caption and a context-ID parameter name.
' AssignValuesToFormData copies each input into the form data only when the workflow has bound an
' expression to it, so unbound inputs leave the existing field values alone. ExecuteDataFormLoad
' fetches the form data through the web API client and forwards the context record ID. The catalog
' spec properties return fixed strings, and the context record type is Report.
Imports System.CodeDom.Compiler
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.PageActionGroup
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.PageActionGroup
    
    <GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>  _
    <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "PageActionGroupReportActionAddForm")>  _
    <DesignerAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormDesigner))>  _
    Public NotInheritable Class PageActionGroupReportActionAddForm
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddForm(Of PageActionGroupReportActionAddFormData)
        
        ''' <summary>
        ''' Nullable, so a bound expression can yield Nothing, and that Nothing is then written to
        ''' fd.PAGEID as is.
        ''' </summary>
        Public Property PAGEID As InArgument(Of System.Nullable(Of System.Guid))
        
        Public Property REPORTCAPTION As InArgument(Of String)
        
        Public Property CONTEXTIDPARAMETERNAME As InArgument(Of String)
        
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As PageActionGroupReportActionAddFormData)
            ' Reused for each argument in turn; only the bound expression is held here, so its
            ' presence can be tested before anything is evaluated.
            Dim activityValue as System.Activities.Activity = Nothing
            
            activityValue = PAGEID.Expression
            ' Example: with PAGEID bound and REPORTCAPTION unbound, only fd.PAGEID changes and
            ' fd.REPORTCAPTION keeps its value. Each argument property must itself be set, because
            ' its Expression is read without a Nothing check.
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
        
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As PageActionGroupReportActionAddFormData
            Dim fd As PageActionGroupReportActionAddFormData
            
            ' The queue and report folder forms pass only the provider, but this call also
            ' forwards contextRecordId, which matches the non-empty context record type below.
            fd = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.PageActionGroup.PageActionGroupReportActionAddForm.LoadData(provider, contextRecordId)
            
            Return fd
        End Function
        
        Public Overrides Readonly Property CatalogSpecName() As String
            Get
                Return "Page Action Group Report Action Add Form"
            End Get
        End Property
        
        Public Overrides Readonly Property CatalogSpecDescription() As String
            Get
                Return "Adds a the specified report as an action to the specified page."
            End Get
        End Property
        
        Public Overrides Readonly Property CatalogSpecRecordType() As String
            Get
                Return "Page Action Group"
            End Get
        End Property
        
        Public Overrides Readonly Property CatalogSpecContextRecordType() As String
            Get
                Return "Report"
            End Get
        End Property
        
    End Class
    
End Namespace
