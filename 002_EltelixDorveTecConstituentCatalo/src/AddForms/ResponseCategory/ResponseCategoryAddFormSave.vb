' Save activity for the response category add form; it declares no arguments and overrides only
' the four catalog strings.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.ComponentModel
Imports System.Activities

Namespace AddForms.ResponseCategory
''' <summary>
''' Uses the same save-and-new icon and AddFormSaveDesigner as the other save activities here.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ResponseCategoryAddForm (Save)"), Designer(GetType(AddFormSaveDesigner))> _
Public NotInheritable Class ResponseCategoryAddFormSave
    Inherits AddFormSave(Of WebApiClient.AddForms.ResponseCategory.ResponseCategoryAddFormData)

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Response Category Add Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This form is used to add response categories."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Response Category"
        End Get
    End Property

    ''' <summary>
    ''' Returns an empty string, where the other catalog activities here name a context record type
    ''' such as Constituent or Response Category.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            Return ""
        End Get
    End Property

End Class

End Namespace
