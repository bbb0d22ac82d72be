' A workflow activity for saving group-to-group relationship form data. It overrides only the
' three catalog properties, so how the save happens is left entirely to the inherited save base
' class.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Relationship

<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<System.ComponentModel.Designer(GetType(EditFormSaveDesigner))> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipGroupToGroupEditForm (Save)")> _
Public NotInheritable Class RelationshipGroupToGroupEditFormSave
    Inherits EditFormSave(Of RelationshipGroupToGroupEditFormData)

    ''' <summary>
    ''' These strings match the ones the load and edit activities for this form return, so all three
    ''' report the same catalog spec name, description and record type.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Relationship Group to Group Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This form is used for editing a constituent group to constituent group relationship record."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Relationship"
        End Get
    End Property


End Class
End Namespace
