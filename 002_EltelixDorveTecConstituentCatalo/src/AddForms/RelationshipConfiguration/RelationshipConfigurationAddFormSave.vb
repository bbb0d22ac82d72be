Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.RelationshipConfiguration
    ''' <summary>
    ''' Saves form data for the relationship configuration add form. The catalog values below repeat
    ''' those of RelationshipConfigurationAddFormLoad, so keep both identical when editing either.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipConfigurationAddForm (Save)")>
    <System.ComponentModel.Designer(GetType(AddFormSaveDesigner))>
    Public NotInheritable Class RelationshipConfigurationAddFormSave
        Inherits AddFormSave(Of WebApiClient.AddForms.RelationshipConfiguration.RelationshipConfigurationAddFormData)

        ''' <summary>
        ''' Overrides a member of the base AddFormSave class. Like the other properties here, it
        ''' returns a fixed literal on every call rather than a value set per instance.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Relationship Configuration Add Form"
            End Get
        End Property

        ''' <summary>
        ''' The description is returned verbatim. Editing it changes only this metadata, not the
        ''' form data type fixed by the generic argument.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used to add a relationship type with configuration options."
            End Get
        End Property

        ''' <summary>
        ''' The type of data saved comes from RelationshipConfigurationAddFormData in the Inherits
        ''' clause, not from this string.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Relationship Configuration"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                ' Returns an empty string rather than Nothing, so code reading this property
                ' always gets a non-null String.
                Return ""
            End Get
        End Property
    End Class
End Namespace
