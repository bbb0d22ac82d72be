' Workflow activity that only loads the data of the household-member relationship add form, with
' no input arguments and no save step of its own. ExecuteDataFormLoad hands the provider and
' context record ID to the client form's shared LoadData and returns its result unchanged. The
' remaining members supply fixed catalog strings.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship

Namespace AddForms.Relationship

    <GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
    <System.ComponentModel.Designer(GetType(AddFormLoadDesigner))> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", _
    "RelationshipIndividualToIndividualFromHouseholdMemberAddForm (Load)")> _
    Public NotInheritable Class RelationshipIndividualToIndividualFromHouseholdMemberAddFormLoad
        Inherits AddFormLoad(Of RelationshipIndividualToIndividualFromHouseholdMemberAddFormData)

        ''' <summary>
        ''' The Global qualification makes the call start from the root namespace, so it reaches the
        ''' client class in the WebApiClient namespace and not a type found relative to the current
        ''' AddForms.Relationship namespace.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As System.String) As RelationshipIndividualToIndividualFromHouseholdMemberAddFormData
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipIndividualToIndividualFromHouseholdMemberAddForm.LoadData(provider, contextRecordId)
        End Function

        ''' <summary>
        ''' The name and description match those of
        ''' RelationshipIndividualToIndividualFromHouseholdMemberAddFormSave, which works on the
        ''' same data type.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Relationship Individual to Individual From Household Member Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used to add a relationship between two individuals who are members of the same household."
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

End Namespace
