' Two sealed workflow activities wrap one add form for organization-to-individual contact
' relationships, both typed on ContactRelationshipOrganizationToIndividualAddFormData. The Load
' activity fetches a prefilled data instance from the web service for a given context record ID.
' The Save activity adds no behaviour of its own beyond naming strings, so everything it does
' comes from AddFormSave. Both activities return the same four catalog spec strings, which tie
' them to one spec whose records are relationships created under a constituent.
#Region "Namespaces"

Imports System.Diagnostics.CodeAnalysis
Imports System.ComponentModel
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship
Imports Eltelix.DorveTec.Workflow.CatalogActivities

#End Region

Namespace AddForms.Relationship

    ''' <summary>This form is used to add an organization to individual contact relationship record.</summary>
    <SuppressMessage("Microsoft.Naming", "CA1726", Justification:="Matching catalog spec name + '(Save)' for toolbox name.")>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ContactRelationshipOrganizationToIndividualAddForm (Save)")>
    <Designer(GetType(AddFormSaveDesigner))>
    Public NotInheritable Class ContactRelationshipOrganizationToIndividualAddFormSave
        Inherits AddFormSave(Of ContactRelationshipOrganizationToIndividualAddFormData)

#Region "Catalog Spec Properties"

        ''' <summary>
        ''' The Save activity overrides only these four catalog spec properties, so any change to
        ''' how saving works belongs in AddFormSave, not here.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            <SuppressMessage("Microsoft.Design", "CA1065", Justification:="BBMetal generated code")> _
            Get
                ' Must stay identical to the Load activity's CatalogSpecName so both activities
                ' identify the same spec.
                Return "Contact Relationship Organization to Individual Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            <SuppressMessage("Microsoft.Design", "CA1065", Justification:="BBMetal generated code")> _
            Get
                ' Same text as the class summary and the Load activity's description.
                Return "This form is used to add an organization to individual contact relationship record."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            <SuppressMessage("Microsoft.Design", "CA1065", Justification:="BBMetal generated code")> _
            Get
                ' The kind of record this form creates, as opposed to the context record it is
                ' opened from.
                Return "Relationship"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            <SuppressMessage("Microsoft.Design", "CA1065", Justification:="BBMetal generated code")> _
            Get
                ' The record the form is opened under; its ID is what arrives as contextRecordId
                ' during load.
                Return "Constituent"
            End Get
        End Property

#End Region

    End Class

    ''' <summary>This form is used to add an organization to individual contact relationship record.</summary>
    <SuppressMessage("Microsoft.Naming", "CA1726", Justification:="Matching catalog spec name + '(Load)' for toolbox name.")>
    <GeneratedCode("BBMetalWeb", "2010.4.02.0")>
    <Designer(GetType(AddFormLoadDesigner))>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ContactRelationshipOrganizationToIndividualAddForm (Load)")>
    Public NotInheritable Class ContactRelationshipOrganizationToIndividualAddFormLoad
        Inherits AddFormLoad(Of ContactRelationshipOrganizationToIndividualAddFormData)

#Region "Protected Overrides"

        ''' <summary>Override to fetch values from the database for this ContactRelationshipOrganizationToIndividualAddFormData.</summary>
        ''' <param name="context">Current activity context</param>
        ''' <param name="provider">Provider to use to access Eltelix services.</param>
        ''' <param name="contextRecordId">ID of context record to pass to the LoadData method.</param>
        ''' <returns>Newly filled ContactRelationshipOrganizationToIndividualAddFormData.</returns>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As ContactRelationshipOrganizationToIndividualAddFormData
            ' The workflow context is not used here; only the provider and the context record ID
            ' are passed to the web API client's LoadData. The fully qualified Global path names
            ' the client type outright, so the call cannot resolve to a type declared in this
            ' project's AddForms.Relationship namespace.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.ContactRelationshipOrganizationToIndividualAddForm.LoadData(provider, contextRecordId)
        End Function

#End Region

#Region "Catalog Spec Properties"

        ''' <summary>
        ''' Repeats the Save activity's spec properties because each sealed class must override them
        ''' separately.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            <SuppressMessage("Microsoft.Design", "CA1065", Justification:="BBMetal generated code")> _
            Get
                ' Must match the Save activity's name.
                Return "Contact Relationship Organization to Individual Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            <SuppressMessage("Microsoft.Design", "CA1065", Justification:="BBMetal generated code")> _
            Get
                ' Keep in step with the Save activity's description.
                Return "This form is used to add an organization to individual contact relationship record."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            <SuppressMessage("Microsoft.Design", "CA1065", Justification:="BBMetal generated code")> _
            Get
                ' Same record type as the Save activity.
                Return "Relationship"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            <SuppressMessage("Microsoft.Design", "CA1065", Justification:="BBMetal generated code")> _
            Get
                ' Same context record type as the Save activity, since the load is driven by a
                ' constituent's ID.
                Return "Constituent"
            End Get
        End Property

#End Region

    End Class

End Namespace
