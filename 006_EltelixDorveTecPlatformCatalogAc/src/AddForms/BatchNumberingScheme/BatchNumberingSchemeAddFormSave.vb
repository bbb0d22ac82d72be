Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchNumberingScheme

Namespace AddForms.BatchNumberingScheme

    ''' <summary>
    ''' Save step of the numbering scheme add form, which supplies only catalog text. Its strings
    ''' match those in BatchNumberingSchemeAddFormLoad, so both activities describe the same form.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0"), Designer(GetType(AddFormSaveDesigner))> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchNumberingSchemeAddForm (Save)")> _
    Public NotInheritable Class BatchNumberingSchemeAddFormSave

         Inherits AddFormSave(Of BatchNumberingSchemeAddFormData)

        ''' <summary>
        ''' The <see cref="CatalogSpecName"/> for this <see cref="AddFormSave"/> object
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                ' This is identical to the name in BatchNumberingSchemeAddFormLoad. Edit both
                ' together to keep them matching.
                Return "Batch Numbering Scheme Add Form"
            End Get
        End Property

        ''' <summary>
        ''' The <see cref="CatalogSpecDescription"/> for this <see cref="AddFormSave"/> object
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Add dataform template for adding a batch numbering scheme."
            End Get
        End Property

        ''' <summary>
        ''' The <see cref="CatalogSpecRecordType"/> for this <see cref="AddFormSave"/> object
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Batch Numbering Scheme"
            End Get
        End Property

        ''' <summary>
        ''' The <see cref="CatalogSpecContextRecordType"/> for this <see cref="AddFormSave"/> object
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                'Return empty string if there is no context record type.
                Return ""
            End Get
        End Property

    End Class

End Namespace
