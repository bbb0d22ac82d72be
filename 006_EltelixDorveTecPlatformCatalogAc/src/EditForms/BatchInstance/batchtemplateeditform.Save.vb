' Declares the workflow activity that saves Batch Template Edit Form data; the save itself is
' inherited from EditFormSave over BatchTemplateEditFormData. Its only members of its own are the
' three catalog spec properties, which return fixed strings.
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports wa = Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchInstance

Namespace EditForms.BatchInstance
''' <summary>
''' Saves through the ApiClient API the BatchTemplateEditForm data form template.
''' </summary>
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchTemplateEditForm (Save)")> _
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<Designer(GetType(EditFormSaveDesigner))> _
Public NotInheritable Class BatchTemplateEditFormSave
    Inherits EditFormSave(Of wa.BatchTemplateEditFormData)
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            ' Identical to the name returned by the Load activity, so both activities describe the
            ' same catalog spec.
            Return "Batch Template Edit Form"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Edit dataform design for adding Batch Instances"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Batch Instance"
        End Get
    End Property
End Class
End Namespace
