' Wraps the save step of the record operation workflow trigger edit form as a workflow activity.
' It adds no arguments and no overrides beyond the three catalog spec strings. What is saved and
' how comes from the EditFormSave base, typed on the form data class.
Option Explicit On
Option Strict On
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.EditForms.RecordOperationWorkflowTrigger

Namespace EditForms.RecordOperationWorkflowTrigger

    ''' <summary>
    ''' The Designer attribute selects EditFormSaveDesigner. The toolbox entry reuses the
    ''' save-and-new image with a "(Save)" label.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RecordOperationWorkflowTriggerEditDataForm (Save)")>
    <Designer(GetType(EditFormSaveDesigner))>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>
    Public NotInheritable Class RecordOperationWorkflowTriggerEditDataFormSave
        Inherits EditFormSave(Of RecordOperationWorkflowTriggerEditDataFormData)

        ''' <summary>
        ''' Name of the corresponding catalog spec's name.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                ' The same text as the load and edit form activities for this record type.
                Return "Record Operation Workflow Trigger Edit Data Form"
            End Get
        End Property

        ''' <summary>
        ''' Description of the corresponding catalog spec.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Used to define a work flow trigger based on a record operation"
            End Get
        End Property

        ''' <summary>
        ''' Data record type of the corresponding catalog spec.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Record Operation Workflow Trigger"
            End Get
        End Property
    End Class
End Namespace
