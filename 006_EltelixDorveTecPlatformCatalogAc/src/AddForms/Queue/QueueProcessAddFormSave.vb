' Save step for the queue process add form, typed on the same form data as the load and
' assign-values activities. It adds no behavior beyond the catalog spec properties. Those return
' the same strings as the other queue process classes, so all of them identify one form.
Imports System.CodeDom.Compiler
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Queue
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.Queue
    
    <GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>  _
    <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "QueueProcessAddForm (Save)")>  _
    <DesignerAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSaveDesigner))>  _
    Public NotInheritable Class QueueProcessAddFormSave
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSave(Of QueueProcessAddFormData)
        
        Public Overrides Readonly Property CatalogSpecName() As String
            Get
                ' Matches the name returned by QueueProcessAddForm and QueueProcessAddFormLoad.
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
                Return ""
            End Get
        End Property
        
    End Class
    
End Namespace
