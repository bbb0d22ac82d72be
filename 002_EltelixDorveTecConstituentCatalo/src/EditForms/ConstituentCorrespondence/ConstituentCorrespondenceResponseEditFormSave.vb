' Save-side workflow activity for the constituent correspondence response edit form. It overrides
' only the three catalog properties, so all of its saving behaviour comes from the EditFormSave
' base for this form data type. It adds no arguments and no methods of its own. The strings it
' returns match the edit form and load activities for the same form word for word.
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports System.ComponentModel
Imports System.Activities

Namespace EditForms.ConstituentCorrespondence
    <Designer(GetType(EditFormSaveDesigner))>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute),
     "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png",
     "ConstituentCorrespondenceResponseEditForm (Save)")>
    Public NotInheritable Class ConstituentCorrespondenceResponseEditFormSave
        Inherits EditFormSave(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentCorrespondence.ConstituentCorrespondenceResponseEditFormData)

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Correspondence Response Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This form is used to add and edit constituent correspondence responses."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent Correspondence"
            End Get
        End Property

    End Class
End Namespace
