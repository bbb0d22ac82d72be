' Workflow activities for adding a note to a constituent interaction. The file defines a save
' activity and a load activity, both over ConstituentInteractionNoteAddFormData and reporting the
' same catalog strings. The load activity forwards the provider and contextRecordId to the web API
' client's LoadData and returns its result unchanged. The save activity only overrides the catalog
' strings, leaving saving itself to the base class.
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.InteractionNote

Namespace AddForms.InteractionNote

    ''' <summary>
    ''' Save ConstituentInteractionNoteAddForm
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentInteractionNoteAddForm (Save)"), _
     System.ComponentModel.Designer(GetType(AddFormSaveDesigner))> _
    Public NotInheritable Class ConstituentInteractionNoteAddFormSave
        Inherits AddFormSave(Of ConstituentInteractionNoteAddFormData)
        ''' <summary>
        ''' These four strings are repeated verbatim in the Load class and should be kept identical
        ''' there.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Interaction Note Add Form"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Add dataform for constituent interaction notes."
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Interaction Note"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                ' "Constituent Interaction" is the parent record type. It is the kind of record
                ' whose ID arrives as contextRecordId in the load override.
                Return "Constituent Interaction"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Load ConstituentInteractionNoteAddForm
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), _
     ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ConstituentInteractionNoteAddForm (Load)"), _
     System.ComponentModel.Designer(GetType(AddFormLoadDesigner))> _
    Public NotInheritable Class ConstituentInteractionNoteAddFormLoad
        Inherits AddFormLoad(Of ConstituentInteractionNoteAddFormData)
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As ConstituentInteractionNoteAddFormData
            ' contextRecordId is passed straight to LoadData, so the loaded note form depends on
            ' which constituent interaction it is added to. The result, including Nothing, is
            ' returned unchanged.
            Dim fd As ConstituentInteractionNoteAddFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.InteractionNote.ConstituentInteractionNoteAddForm.LoadData(provider, contextRecordId)
            Return fd
        End Function
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Interaction Note Add Form"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Add dataform for constituent interaction notes."
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Interaction Note"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent Interaction"
            End Get
        End Property
    End Class

End Namespace
