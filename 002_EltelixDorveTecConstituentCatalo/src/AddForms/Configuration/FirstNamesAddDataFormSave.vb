' Declares the save step for the first-names configuration add form as a workflow activity. It
' adds nothing beyond the AddFormSave base except the designer and toolbox attributes and the four
' CatalogSpec strings, all of which match FirstNamesAddDataFormLoad.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Configuration

Namespace AddForms.Configuration
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "FirstNamesAddDataForm (Save)")>
    <System.ComponentModel.Designer(GetType(AddFormSaveDesigner))>
    Public NotInheritable Class FirstNamesAddDataFormSave
        Inherits AddFormSave(Of FirstNamesAddDataFormData)

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "First Names Add Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Add a first name and the gender that will be associated with that first name"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Configuration"
            End Get
        End Property

        ''' <summary>
        ''' This stays equal to FirstNamesAddDataFormLoad's value, an empty string, as do the other
        ''' three spec strings above.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property

    End Class

End Namespace
