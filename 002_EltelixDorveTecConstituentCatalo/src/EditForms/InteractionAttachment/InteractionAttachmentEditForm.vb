' Provides the save and load workflow activities for the interaction attachment edit form, both
' typed to InteractionAttachmentEditFormData. The load activity returns whatever the web API
' client's LoadData yields for the given provider and record ID. The save activity defines only
' catalog descriptors and takes everything else from its base class. Both activities report the
' same spec name, description and record type.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionAttachment

Namespace EditForms.InteractionAttachment

    ''' <summary>
    ''' Save activity with no input arguments and no overrides beyond the three read-only catalog
    ''' descriptors.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionAttachmentEditForm (Save)")> _
    <System.ComponentModel.Designer(GetType(EditFormSaveDesigner))> _
    Public NotInheritable Class InteractionAttachmentEditFormSave
        Inherits EditFormSave(Of InteractionAttachmentEditFormData)

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Interaction Attachment Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This form is for editing a given interaction attachment."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Interaction Attachment"
            End Get
        End Property
    End Class

    '''<summary>
    '''Generated based on EditDataForm template spec 2010.4.02.0
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "InteractionAttachmentEditForm (Load)")> _
    <System.ComponentModel.Designer(GetType(EditFormLoadDesigner))>
    Public NotInheritable Class InteractionAttachmentEditFormLoad
        Inherits EditFormLoad(Of InteractionAttachmentEditFormData)

        ''' <summary>
        ''' The Global qualifier makes the client path resolve from the root namespace instead of
        ''' from the enclosing EditForms.InteractionAttachment namespace. The result is returned
        ''' unchecked.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As InteractionAttachmentEditFormData
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.InteractionAttachment.InteractionAttachmentEditForm.LoadData(provider, recordId)
        End Function

        ''' <summary>
        ''' Same strings as the save activity, so the load and save activities present as one
        ''' catalog spec.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Interaction Attachment Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This form is for editing a given interaction attachment."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Interaction Attachment"
            End Get
        End Property
    End Class
End Namespace
