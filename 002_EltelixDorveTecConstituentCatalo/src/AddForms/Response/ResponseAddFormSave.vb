' Save activity for the response add form with no arguments and no load or assign override. It
' only supplies the catalog strings it shares with ResponseAddForm and ResponseAddFormLoad,
' including Response Category as the context record type.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.ComponentModel
Imports System.Activities

Namespace AddForms.Response
''' <summary>
''' Uses the save-and-new icon with AddFormSaveDesigner, as the relationship manager save activity
''' does.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ResponseAddForm (Save)"), Designer(GetType(AddFormSaveDesigner))> _
Public NotInheritable Class ResponseAddFormSave
    Inherits AddFormSave(Of WebApiClient.AddForms.Response.ResponseAddFormData)


    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Response Add Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This form is used to add responses."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Response"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            Return "Response Category"
        End Get
    End Property

End Class

End Namespace
