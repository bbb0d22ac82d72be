' Add-form activity for a queue process, taking a name, description, site ID and site-required
' flag as optional workflow inputs. AssignValuesToFormData writes each input into the form data
' only when an expression is bound to it. ExecuteDataFormLoad gets the initial form data from the
' web API client using the provider alone, and does not use the context or the context record ID
' it receives. The catalog spec properties return fixed strings, and the context record type is
' empty.
Imports System.CodeDom.Compiler
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Queue
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.Queue
    
    <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "QueueProcessAddForm")>  _
    <GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>  _
    <DesignerAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormDesigner))>  _
    Public NotInheritable Class QueueProcessAddForm
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddForm(Of QueueProcessAddFormData)
        
        Public Property NAME As InArgument(Of String)
        
        Public Property DESCRIPTION As InArgument(Of String)
        
        Public Property SITEID As InArgument(Of System.Nullable(Of System.Guid))
        
        ''' <summary>
        ''' Three-state input that can be True, False or Nothing. A bound expression that yields
        ''' Nothing sets fd.SITEREQUIRED to Nothing rather than leaving it alone.
        ''' </summary>
        Public Property SITEREQUIRED As InArgument(Of System.Nullable(Of Boolean))
        
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As QueueProcessAddFormData)
            Dim activityValue as System.Activities.Activity = Nothing
            
            ' Only bound arguments are evaluated. For example, binding just NAME and SITEID sets
            ' those two fields, and DESCRIPTION and SITEREQUIRED keep the values fd already had.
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
                fd.SITEREQUIRED = SITEREQUIRED.Get(context)
            End If
            
        End Sub
        
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As QueueProcessAddFormData
            
            ' No context record is involved, so contextRecordId is not forwarded.
            Dim fd As QueueProcessAddFormData = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Queue.QueueProcessAddForm.LoadData(provider)
            
            Return fd
        End Function
        
        Public Overrides Readonly Property CatalogSpecName() As String
            Get
                Return "Queue Process Add Form"
            End Get
        End Property
        
        Public Overrides Readonly Property CatalogSpecDescription() As String
            Get
                Return "Adds a queue process."
            End Get
        End Property
        
        Public Overrides Readonly Property CatalogSpecRecordType() As String
            Get
                Return "Queue"
            End Get
        End Property
        
        Public Overrides Readonly Property CatalogSpecContextRecordType() As String
            Get
                ' Empty because this form has no context record, which is consistent with the
                ' provider-only load call above.
                Return ""
            End Get
        End Property
        
    End Class
    
End Namespace
