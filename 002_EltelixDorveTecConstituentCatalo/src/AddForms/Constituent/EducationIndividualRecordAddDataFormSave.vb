' Workflow activity for the save step of the same individual-record add form that the Load
' activity fills. It adds no save logic of its own and only overrides the catalog metadata. Saving
' is left entirely to the generic AddFormSave base, which is typed on the same data class the Load
' activity returns.
Namespace AddForms.Constituent

    <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSaveDesigner))> _
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute( _
            GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
            "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
            "EducationIndividualRecordAddDataForm (Save)")> _
    Public NotInheritable Class EducationIndividualRecordAddDataFormSave
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSave(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.EducationIndividualRecordAddDataFormData)

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                ' The name, description and record types match the Load activity word for word;
                ' change them together so load and save describe the same spec.
                Return "Education Individual Record Add Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This dataform template is used to add individuals, including biographical information."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                ' Empty, as in the Load activity, because a new individual is saved without any
                ' parent record.
                Return ""
            End Get
        End Property

    End Class

End Namespace
