' Save activity for the relationship manager add form that adds no behavior of its own. It
' declares no arguments and no load or assign override, and only supplies the fixed catalog
' strings it shares with the other activities for this form.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.ComponentModel
Imports System.Activities

Namespace AddForms.RelationshipManager
''' <summary>
''' Pairs the save-and-new icon with AddFormSaveDesigner.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipManagerAddDataForm (Save)"), Designer(GetType(AddFormSaveDesigner))> _
Public NotInheritable Class RelationshipManagerAddDataFormSave
    Inherits AddFormSave(Of WebApiClient.AddForms.RelationshipManager.RelationshipManagerAddDataFormData)

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Relationship Manager Add Data Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Add a relationship manager to a constituent"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Relationship Manager"
        End Get
    End Property

    ''' <summary>
    ''' Constituent is the context record type for every relationship manager activity shown here.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            Return "Constituent"
        End Get
    End Property

End Class

End Namespace
