' Wraps the save step of the inbox assignment edit form as a workflow activity. Beyond the three
' catalog spec strings it declares nothing, so the save itself comes from the EditFormSave base
' typed on the form data class.
Option Explicit On
Option Strict On
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.EditForms.WorkflowInboxAssignment


Namespace EditForms.WorkflowInboxAssignment
    ''' <summary>
    ''' Registered with EditFormSaveDesigner and a "(Save)" toolbox label over the save-and-new
    ''' image.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "WorkflowInboxAssignmentEditForm (Save)")>
    <Designer(GetType(EditFormSaveDesigner))>
    Public NotInheritable Class WorkflowInboxAssignmentEditFormSave
        Inherits EditFormSave(Of WorkflowInboxAssignmentEditFormData)
        ''' <summary>
        ''' Name of the corresponding catalog spec's name.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                ' The name, description and record type repeat those of the load and edit form
                ' activities for this form word for word.
                Return "Workflow Inbox Assignment Edit Form"
            End Get
        End Property
        ''' <summary>
        ''' Description of the corresponding catalog spec.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Used for editing the given Workflow Inbox Assignment"
            End Get
        End Property
        ''' <summary>
        ''' Data record type of the corresponding catalog spec.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Workflow Inbox Assignment"
            End Get
        End Property
    End Class
End Namespace
