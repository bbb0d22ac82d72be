Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.Relationship

    ''' <summary>
    ''' Workflow activity that saves this add form; the saving behaviour comes from AddFormSave,
    ''' specialised by the form's data type, so this class only supplies the catalog spec values
    ''' below and the toolbox image and designer.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipIndividualToOrganizationAddForm (Save)")>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    <Designer(GetType(AddFormSaveDesigner))>
    Public NotInheritable Class RelationshipIndividualToOrganizationAddFormSave
        Inherits AddFormSave(Of RelationshipIndividualToOrganizationAddFormData)

        ''' <summary>
        ''' The name, description, record type and context record type here are word for word the
        ''' same as in the Load class below, so the Save and Load pair describe one catalog spec; a
        ''' change to one class needs the same change in the other.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Relationship Individual to Organization Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This form is used to add an individual to organization relationship record."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Relationship"
            End Get
        End Property

        ''' <summary>
        ''' Relationship is the type of record the form adds, while Constituent is the type of
        ''' record it is opened in the context of.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Workflow activity that loads the form's data before it is filled in; it uses a different
    ''' toolbox image and designer from the Save class but the same spec values.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "RelationshipIndividualToOrganizationAddForm (Load)")>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
    <Designer(GetType(AddFormLoadDesigner))>
    Public NotInheritable Class RelationshipIndividualToOrganizationAddFormLoad
        Inherits AddFormLoad(Of RelationshipIndividualToOrganizationAddFormData)

        ''' <summary>
        ''' The unqualified name resolves through the WebApiClient import because this namespace has
        ''' no class of that name. Adding one here would change what this call binds to.
        ''' contextRecordId identifies a record of the context record type, Constituent.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As RelationshipIndividualToOrganizationAddFormData
            ' The workflow context is not used; provider and contextRecordId are passed unchanged
            ' to the WebApiClient loader, and its result is returned as the form data.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipIndividualToOrganizationAddForm.LoadData(provider, contextRecordId)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Relationship Individual to Organization Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This form is used to add an individual to organization relationship record."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Relationship"
            End Get
        End Property

        ''' <summary>
        ''' Must match the Save class's context record type, since both activities describe the same
        ''' form.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property
    End Class
End Namespace
