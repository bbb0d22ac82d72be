' Exposes the save step of the Data Form Workflow Trigger edit form as a workflow activity. All
' run-time behaviour comes from the EditFormSave base. The class adds only the three CatalogSpec
' texts, which match those of the Load and combined form activities.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient
Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.EditForms.DataFormWorkflowTrigger
Imports System.Activities

Namespace EditForms.DataFormWorkflowTrigger
<ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "DataFormWorkflowTriggerEditDataForm (Save)")>                       _
<Designer(GetType(EditFormSaveDesigner))>                 _
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>   _
Public NotInheritable Class DataFormWorkflowTriggerEditDataFormSave
    Inherits EditFormSave(Of DataFormWorkflowTriggerEditDataFormData)


    ''' <summary>
    ''' These strings are the only members overridden. A change to the saving itself has to be made
    ''' in EditFormSave or the client, not here.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Data Form Workflow Trigger Edit Data Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Used to define a work flow trigger based on a data form instance"
        End Get
    End Property

    ''' <summary>
    ''' Keeping this equal to the Load activity's record type keeps both activities describing the
    ''' same record.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Data Form Workflow Trigger"
        End Get
    End Property

End Class
End Namespace
