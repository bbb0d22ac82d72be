Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent

Namespace AddForms.Constituent
    ''' <summary>
    ''' Save-side activity for the organization merger add data form; it declares no argument
    ''' properties and overrides only the four catalog spec properties, leaving all other behavior
    ''' to AddFormSave(Of OrganizationMergerAddDataFormData).
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "OrganizationMergerAddDataForm (Save)")>
    <Designer(GetType(AddFormSaveDesigner))>
    Public NotInheritable Class OrganizationMergerAddDataFormSave
        Inherits AddFormSave(Of OrganizationMergerAddDataFormData)

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Organization Merger Add Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Used for processing organization mergers."
            End Get
        End Property

        ''' <summary>
        ''' Unlike the organization add form, whose context record type is empty, both the record
        ''' type here and the context record type below are Constituent.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property

        ''' <summary>
        ''' Saved against an existing constituent record, the same context the Load activity passes
        ''' through.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property

    End Class
End Namespace
