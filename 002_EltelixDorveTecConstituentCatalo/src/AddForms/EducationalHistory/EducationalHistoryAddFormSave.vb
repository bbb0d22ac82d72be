Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.EducationalHistory

Namespace AddForms.EducationalHistory

    ''' <summary>
    ''' This dataform template is used to add educational history for a constituent.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "EducationalHistoryAddForm (Save)")>
    <ComponentModel.Designer(GetType(Workflow.CatalogActivities.AddFormSaveDesigner))>
    Public NotInheritable Class EducationalHistoryAddFormSave
        Inherits Workflow.CatalogActivities.AddFormSave(Of EducationalHistoryAddFormData)
        ''' <summary>
        ''' The name of the DataForm Template
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                ' This is the same spec name as in EducationalHistoryAddFormLoad below. The Save
                ' and Load activities describe one data form, so change both together.
                Return "Educational History Add Form"
            End Get
        End Property
        ''' <summary>
        ''' A fully descriptive Catalog Spec Description
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used to add educational history for a constituent."
            End Get
        End Property
        ''' <summary>
        ''' Name of the record type that will be created
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Educational History"
            End Get
        End Property
        ''' <summary>
        ''' Name of the record type that this dataform is in context of
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                ' The form is opened in the context of a constituent, so the record ID given to
                ' the Load activity refers to that constituent.
                Return "Constituent"
            End Get
        End Property


    End Class

    ''' <summary>
    ''' This dataform template is used to add educational history for a constituent.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")>
    <Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "EducationalHistoryAddForm (Load)")>
    <ComponentModel.Designer(GetType(Workflow.CatalogActivities.AddFormLoadDesigner))>
    Public NotInheritable Class EducationalHistoryAddFormLoad
        Inherits Workflow.CatalogActivities.AddFormLoad(Of EducationalHistoryAddFormData)
        ''' <summary>
        ''' In this method you can assign values to properties of the DataFormItems that were set during load.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As EducationalHistoryAddFormData
            ' The context record ID is passed through so the defaults are loaded for that
            ' constituent. The unqualified name resolves to the imported web API client type,
            ' since no class here shares its name.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.EducationalHistory.EducationalHistoryAddForm.LoadData(provider, contextRecordId)
        End Function
        ''' <summary>
        ''' The name of the DataForm Template
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                ' Keep these four values identical to those of EducationalHistoryAddFormSave
                ' above.
                Return "Educational History Add Form"
            End Get
        End Property
        ''' <summary>
        ''' A fully descriptive Catalog Spec Description
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used to add educational history for a constituent."
            End Get
        End Property
        ''' <summary>
        ''' Name of the record type that will be created
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Educational History"
            End Get
        End Property
        ''' <summary>
        ''' Name of the record type that this dataform is in context of
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property
    End Class
End Namespace
