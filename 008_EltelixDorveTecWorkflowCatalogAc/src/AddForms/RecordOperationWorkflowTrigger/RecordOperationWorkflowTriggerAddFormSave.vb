' Provides the save activity for the record operation workflow trigger add form. Saving is
' inherited unchanged from AddFormSave over RecordOperationWorkflowTriggerAddFormData. This class
' contributes only designer and toolbox metadata plus catalog spec strings that mirror the Load
' activity.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Namespace AddForms.RecordOperationWorkflowTrigger

    <DesignerAttribute(GetType(AddFormSaveDesigner))>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RecordOperationWorkflowTriggerAddForm (Save)")>
    Public NotInheritable Class RecordOperationWorkflowTriggerAddFormSave
        Inherits AddFormSave(Of Eltelix.DorveTec.Workflow.Catalog.WebApiClient.AddForms.RecordOperationWorkflowTrigger.RecordOperationWorkflowTriggerAddFormData)

        ''' <summary>
        ''' The name, description and record type repeat the Load activity's strings, so keep the
        ''' two classes in step.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Record Operation Workflow Trigger Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Used to define a work flow trigger based on a record operation"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Record Operation Workflow Trigger"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                ' Declares no context record type, as the Load activity does.
                Return ""
            End Get
        End Property

    End Class

End Namespace
