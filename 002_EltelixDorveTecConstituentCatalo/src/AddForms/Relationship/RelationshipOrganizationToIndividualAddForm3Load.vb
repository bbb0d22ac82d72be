' Loads the starting data for the organization-to-individual relationship add form by passing the
' work to the web API client, and describes the form's catalog spec through four fixed strings.
' The generic AddFormLoad base is typed on the same data class that the load override returns.
#Region "Using directives"
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

#Region "Add form references"
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship
Imports Eltelix.DorveTec.Constituent.Catalog.Activities.AddForms
#End Region

#End Region

Namespace AddForms.Relationship
    ''' <summary>
    ''' Workflow activity for loading Relationship Organization to Individual Add Form 3.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "RelationshipOrganizationToIndividualAddForm3 (Load)")> _
    <System.ComponentModel.Designer(GetType(AddFormLoadDesigner))> _
    Public NotInheritable Class RelationshipOrganizationToIndividualAddForm3Load
        Inherits AddFormLoad(Of RelationshipOrganizationToIndividualAddForm3Data)

        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As RelationshipOrganizationToIndividualAddForm3Data
            ' The call is fully qualified from Global so that it reaches the web API client class,
            ' not a name inside this file's own AddForms.Relationship namespace. The provider and
            ' context record id are passed on unchanged, and the client's result is returned as
            ' is.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipOrganizationToIndividualAddForm3.LoadData(provider, contextRecordId)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                ' This text matches the Save activity's CatalogSpecName, so the load and save
                ' activities name the same spec.
                Return "Relationship Organization to Individual Add Form 3"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This form is used to add an organization to individual relationship record."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                ' The record being added is a Relationship. The record it is opened from,
                ' identified by contextRecordId, has the type given below.
                Return "Relationship"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                ' A Constituent is the context, which is the record whose id reaches LoadData as
                ' contextRecordId.
                Return "Constituent"
            End Get
        End Property

    End Class
End Namespace
