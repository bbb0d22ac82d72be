' A workflow activity for saving group-to-individual relationship form data. Apart from the three
' catalog strings it adds no logic, so the save itself comes from the inherited save base class.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Relationship

<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipGroupToIndividualEditForm (Save)")> _
<System.ComponentModel.Designer(GetType(EditFormSaveDesigner))> _
Public NotInheritable Class RelationshipGroupToIndividualEditFormSave
    Inherits EditFormSave(Of RelationshipGroupToIndividualEditFormData)

    ''' <summary>
    ''' Returns the same name, description and record type as the group-to-individual load activity,
    ''' so both describe one catalog spec.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Relationship Group to Individual Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This form is used for editing constituent group to individual relationship record."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Relationship"
        End Get
    End Property


End Class
End Namespace
