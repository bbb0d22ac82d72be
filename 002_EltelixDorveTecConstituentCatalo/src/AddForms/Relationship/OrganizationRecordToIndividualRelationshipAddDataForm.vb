' Exposes a second relationship add data form as two workflow activities, Save and Load. Load
' passes the provider and context record id to the web API client's LoadData and returns the
' resulting form data object unchanged, while Save supplies only the catalog spec strings to its
' generic base. Both classes return identical spec name, description, record type and context
' record type, so the values must change together.
Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.Relationship

    ''' <summary>
    ''' Holds no arguments or logic of its own; the AddFormSave base acts on the
    ''' organization-to-individual form data type given as its type argument.
    ''' </summary>
    <Designer(GetType(AddFormSaveDesigner)), _
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "OrganizationRecordToIndividualRelationshipAddDataForm (Save)"), _
    GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class OrganizationRecordToIndividualRelationshipAddDataFormSave
        Inherits AddFormSave(Of OrganizationRecordToIndividualRelationshipAddDataFormData)

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Organization Record To Individual Relationship Add Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This form is used to add an organization record to individual/faculty relationship."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Relationship"
            End Get
        End Property

        ''' <summary>
        ''' Names the record type the form is opened from; the Load class passes that record's id to
        ''' LoadData as contextRecordId.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return "Constituent"
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Fetches the starting form data for one context record and hands it to the AddFormLoad base.
    ''' </summary>
    <Designer(GetType(AddFormLoadDesigner)), _
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "OrganizationRecordToIndividualRelationshipAddDataForm (Load)"), _
    GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
    Public NotInheritable Class OrganizationRecordToIndividualRelationshipAddDataFormLoad
        Inherits AddFormLoad(Of OrganizationRecordToIndividualRelationshipAddDataFormData)

        ''' <summary>
        ''' Does no checks: a null or unknown contextRecordId goes straight to LoadData, and its
        ''' result or exception passes through.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As OrganizationRecordToIndividualRelationshipAddDataFormData
            ' Global qualification is needed because a class named
            ' OrganizationRecordToIndividualRelationshipAddDataForm is imported into this
            ' namespace, and the full path avoids any clash with the activity classes declared
            ' here.
            Dim fd As OrganizationRecordToIndividualRelationshipAddDataFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.OrganizationRecordToIndividualRelationshipAddDataForm.LoadData(provider, contextRecordId)
            Return fd
        End Function

        ''' <summary>
        ''' Must match the Save class's spec name, since both describe the same form.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Organization Record To Individual Relationship Add Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This form is used to add an organization record to individual/faculty relationship."
            End Get
        End Property

        ''' <summary>
        ''' The form adds a relationship record, unlike the constituent record it is opened from.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Relationship"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return "Constituent"
            End Get
        End Property
    End Class

End Namespace
