' Supplies the fixed catalog metadata for the add-form workflow activity that creates a
' constituent individual record: a display name, a description, the record type it adds and its
' context record type. The other half of this partial class declares the inputs, copies them into
' the form data and loads the form. The two attributes give the activity its designer and its
' toolbox entry.
Imports System
Imports System.Activities
Imports System.ComponentModel
Imports System.Runtime.CompilerServices

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent

Namespace AddForms.Constituent

    <Designer(GetType(AddFormDesigner))>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "EducationIndividualRecordAddDataForm")>
    Partial Public NotInheritable Class EducationIndividualRecordAddDataForm
    Inherits AddForm(Of EducationIndividualRecordAddDataFormData)

    #Region "CatalogItemSpecification"

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Education Individual Record Add Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used to add individuals, including biographical information."
            End Get
        End Property

        ''' <summary>
        ''' Each getter returns a literal, so the metadata is the same for every instance.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property

    #End Region

    End Class

End Namespace
