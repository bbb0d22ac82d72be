' Exposes the save step of the Feed Alert Instance Workflow Trigger edit form as a workflow
' activity. Everything done at run time comes from the EditFormSave base. The class supplies only
' the three CatalogSpec texts, which match those of the Load activity for this form.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient
Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.EditForms.FeedAlertInstanceWorkflowTrigger
Imports System.Activities

Namespace EditForms.FeedAlertInstanceWorkflowTrigger
''' <summary>Used to define a work flow trigger based on a feed alert instance</summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
<ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "FeedAlertInstanceWorkflowTriggerEditDataForm (Save)")>                       _
<Designer(GetType(EditFormSaveDesigner))>                 _
Public NotInheritable Class FeedAlertInstanceWorkflowTriggerEditDataFormSave
    Inherits EditFormSave(Of FeedAlertInstanceWorkflowTriggerEditDataFormData)


    ''' <summary>
    ''' Only descriptive strings are overridden here. Any change to saving behaviour belongs in
    ''' EditFormSave or the client class.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Feed Alert Instance Workflow Trigger Edit Data Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Used to define a work flow trigger based on a feed alert instance"
        End Get
    End Property

    ''' <summary>
    ''' Kept equal to the Load activity's record type, so both activities describe the same record.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Feed Alert Instance Workflow Trigger"
        End Get
    End Property

End Class
End Namespace
