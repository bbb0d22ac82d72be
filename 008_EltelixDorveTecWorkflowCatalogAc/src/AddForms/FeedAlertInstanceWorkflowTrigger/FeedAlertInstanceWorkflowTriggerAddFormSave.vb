' Declares the save activity for the feed alert instance workflow trigger add form. It adds no
' logic of its own: saving is inherited from AddFormSave over
' FeedAlertInstanceWorkflowTriggerAddFormData. The class overrides only the designer, the toolbox
' caption and the catalog spec strings, which repeat the Load activity's values.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Namespace AddForms.FeedAlertInstanceWorkflowTrigger

    ''' <summary>
    ''' The save designer and the save toolbox icon differ from the Load activity's; the caption
    ''' ends in "(Save)".
    ''' </summary>
    <DesignerAttribute(GetType(AddFormSaveDesigner))>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "FeedAlertInstanceWorkflowTriggerAddForm (Save)")>
    Public NotInheritable Class FeedAlertInstanceWorkflowTriggerAddFormSave
        Inherits AddFormSave(Of Eltelix.DorveTec.Workflow.Catalog.WebApiClient.AddForms.FeedAlertInstanceWorkflowTrigger.FeedAlertInstanceWorkflowTriggerAddFormData)

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Feed Alert Instance Workflow Trigger Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Used to define a work flow trigger based on a feed alert instance"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Feed Alert Instance Workflow Trigger"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                ' No context record type, the same as the Load activity.
                Return ""
            End Get
        End Property

    End Class

End Namespace
