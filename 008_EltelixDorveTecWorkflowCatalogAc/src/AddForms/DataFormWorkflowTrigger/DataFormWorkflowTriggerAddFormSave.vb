' Declares the save counterpart of the data form workflow trigger add form as a workflow activity.
' All save behaviour comes from AddFormSave over DataFormWorkflowTriggerAddFormData, and this
' class only supplies the designer, the toolbox entry and the catalog spec strings.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.DataFormWorkflowTrigger

    <DesignerAttribute(GetType(AddFormSaveDesigner))>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "DataFormWorkflowTriggerAddForm (Save)")>
    Public NotInheritable Class DataFormWorkflowTriggerAddFormSave
        Inherits AddFormSave(Of Eltelix.DorveTec.Workflow.Catalog.WebApiClient.AddForms.DataFormWorkflowTrigger.DataFormWorkflowTriggerAddFormData)

        ''' <summary>
        ''' These four strings repeat the Load activity's values exactly, so change them in both
        ''' classes together.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Data Form Workflow Trigger Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Used to define a work flow trigger based on a data form instance"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Data Form Workflow Trigger"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                ' No context record type is declared, matching the Load activity.
                Return ""
            End Get
        End Property

    End Class

End Namespace
