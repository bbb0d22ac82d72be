' Exposes the Relationship Group to Individual add form as two workflow activities: a Save
' activity that supplies only catalog metadata and a Load activity that fetches the form data for
' a context record id from the web API. Both report the same spec name, description, record type
' and context record type, and changing one without the other would make them describe different
' specs.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship

Namespace AddForms.Relationship

<System.ComponentModel.Designer(GetType(AddFormSaveDesigner)),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
 Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipGroupToIndividualAddForm (Save)")>  _
Public NotInheritable Class RelationshipGroupToIndividualAddFormSave
    Inherits AddFormSave(Of RelationshipGroupToIndividualAddFormData)
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Relationship Group to Individual Add Form"
        End Get
    End Property


    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This form is used to add a constituent group to individual relationship record."
        End Get
    End Property


    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Relationship"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Constituent"
        End Get
    End Property

End Class

<System.ComponentModel.Designer(GetType(AddFormLoadDesigner)),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"),  _
 Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "RelationshipGroupToIndividualAddForm (Load)")>  _
Public NotInheritable Class RelationshipGroupToIndividualAddFormLoad
    Inherits AddFormLoad(Of RelationshipGroupToIndividualAddFormData)

    ''' <summary>
    ''' The context argument is unused; the provider and constituent contextRecordId alone determine
    ''' the result. The fully qualified path names the web API client form, which shares the short
    ''' name RelationshipGroupToIndividualAddForm with code in this namespace.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As RelationshipGroupToIndividualAddFormData
        Dim fd As RelationshipGroupToIndividualAddFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipGroupToIndividualAddForm.LoadData(provider, contextRecordId)
        Return fd
    End Function


    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Relationship Group to Individual Add Form"
        End Get
    End Property


    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This form is used to add a constituent group to individual relationship record."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Relationship"
        End Get
    End Property

    ''' <summary>
    ''' The context record type is Constituent while the record type is Relationship, so ids passed
    ''' to the load step identify constituents.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Constituent"
        End Get
    End Property
End Class

End Namespace
