' Wraps the save step of the workflow instance cancel form as a workflow activity on the
' EditFormSave base, typed on the cancel form data. The class itself states only its catalog spec
' name, description and record type.
Option Explicit On
Option Strict On
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.EditForms.WorkflowInstanceInfo

Namespace EditForms.WorkflowInstanceInfo
    ''' <summary>
    ''' The toolbox label ends in "(Save)" and the designer is EditFormSaveDesigner, as with the
    ''' other save activities.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "WorkflowInstanceInfoCancelEditForm (Save)"), Designer(GetType(EditFormSaveDesigner))> _
    Public NotInheritable Class WorkflowInstanceInfoCancelEditFormSave
        Inherits EditFormSave(Of WorkflowInstanceInfoCancelEditFormData)
        ''' <summary>
        ''' Name of the corresponding catalog spec's name.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Workflow Instance Info Cancel Edit Form"
            End Get
        End Property
        ''' <summary>
        ''' Description of the corresponding catalog spec.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Cancels a workflow for the reason given."
            End Get
        End Property
        ''' <summary>
        ''' Data record type of the corresponding catalog spec.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                ' The record type is the plain workflow instance info record rather than a
                ' cancel-specific one, though the spec name and description both speak of
                ' cancelling.
                Return "Workflow Instance Info"
            End Get
        End Property
    End Class
End Namespace
