' Exposes the interaction add form, which is tied to a constituent, as a save activity and a load
' activity. Both share InteractionAddFormData and return identical catalog spec strings.
' InteractionAddFormLoad gets the form data from the web API client's LoadData using the provider
' and the context record id. InteractionAddFormSave overrides only the catalog spec and takes its
' run-time behaviour from AddFormSave. No class here assigns field values.
#Region "Imports"
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Interaction
Imports Eltelix.DorveTec.Workflow.CatalogActivities

#End Region

Namespace AddForms.Interaction

    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     ComponentModel.Designer(GetType(AddFormSaveDesigner)), _
     ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionAddForm (Save)")> _
    Public NotInheritable Class InteractionAddFormSave
        Inherits AddFormSave(Of InteractionAddFormData)

#Region "Catalog Item Spec"

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Interaction Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Add dataform for interaction records."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Interaction"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property

#End Region

    End Class

    ''' <summary>
    ''' Declares no arguments, so the form data it returns is exactly what LoadData produced for the
    ''' given context record id.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), _
     ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "InteractionAddForm (Load)"), _
     ComponentModel.Designer(GetType(AddFormLoadDesigner))> _
    Public NotInheritable Class InteractionAddFormLoad
        Inherits AddFormLoad(Of InteractionAddFormData)

#Region "Catalog Item Spec"

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Interaction Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Add dataform for interaction records."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Interaction"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property

#End Region

#Region "FormData"

        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As InteractionAddFormData
            ' The fully Global-qualified path names the client class InteractionAddForm regardless
            ' of any names declared in this project's own namespaces.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Interaction.InteractionAddForm.LoadData(provider, contextRecordId)
        End Function

#End Region

    End Class

End Namespace
