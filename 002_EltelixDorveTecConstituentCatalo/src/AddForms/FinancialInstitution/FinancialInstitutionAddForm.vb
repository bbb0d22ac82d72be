' Wraps the financial institution add form as a workflow activity that exposes one input argument
' per form field. ExecuteDataFormLoad gets the form data object from the web API client's
' LoadData, using only the service provider. AssignValuesToFormData then copies every bound
' argument onto the fd object it receives. The catalog spec properties return fixed strings that
' describe the form in the catalog.
#Region "Imports"
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.FinancialInstitution
Imports Eltelix.DorveTec.Workflow.CatalogActivities

#End Region

Namespace AddForms.FinancialInstitution

    ''' <summary>
    ''' Each property under Arguments pairs with a same-named field on
    ''' FinancialInstitutionAddFormData. The pairing exists only through the explicit assignments in
    ''' AssignValuesToFormData, so a new argument has no effect until a matching line is added
    ''' there.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "FinancialInstitutionAddForm")>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
    ComponentModel.Designer(GetType(AddFormDesigner))>
    Public NotInheritable Class FinancialInstitutionAddForm
        Inherits AddForm(Of FinancialInstitutionAddFormData)

#Region "Arguments"
        Public Property FINANCIALINSTITUTION As InArgument(Of String)
        Public Property BRANCHNAME As InArgument(Of String)
        Public Property ROUTINGNUMBER As InArgument(Of String)
        ''' <summary>
        ''' Declared as Boolean? so that a bound expression can yield Nothing as well as True or
        ''' False; STATEID and COUNTRYID use Guid? in the same way.
        ''' </summary>
        Public Property ISSPONSORINGINSTITUTION As InArgument(Of Boolean?)
        Public Property ACCOUNTNAME As InArgument(Of String)
        Public Property ACCOUNTNUMBER As InArgument(Of String)
        Public Property USERNUMBER As InArgument(Of String)
        Public Property ADDRESSBLOCK As InArgument(Of String)
        Public Property CITY As InArgument(Of String)
        Public Property STATEID As InArgument(Of Guid?)
        Public Property POSTCODE As InArgument(Of String)
        Public Property COUNTRYID As InArgument(Of Guid?)
        Public Property PHONENUMBER As InArgument(Of String)
        Public Property SORTCODE As InArgument(Of String)
        Public Property CLIENTNAME As InArgument(Of String)
#End Region

#Region "CatalogItemSpec"
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Financial Institution Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used to add a constituent financial institution."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Financial Institution"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                ' The fundraiser constituency and interaction forms return Constituent here, but
                ' this form returns an empty string, and its ExecuteDataFormLoad does not pass
                ' contextRecordId on.
                Return ""
            End Get
        End Property
#End Region

#Region "FormData"
        ''' <summary>
        ''' Copies an argument onto fd only when that argument has an expression bound, so an
        ''' unbound argument leaves fd's existing value as it was rather than writing Nothing. For
        ''' example, if only CITY and POSTCODE are bound, just those two fields change and the other
        ''' thirteen keep whatever fd held.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, ByVal fd As FinancialInstitutionAddFormData)
            If FINANCIALINSTITUTION.Expression IsNot Nothing Then fd.FINANCIALINSTITUTION = FINANCIALINSTITUTION.Get(context)
            If BRANCHNAME.Expression IsNot Nothing Then fd.BRANCHNAME = BRANCHNAME.Get(context)
            If ROUTINGNUMBER.Expression IsNot Nothing Then fd.ROUTINGNUMBER = ROUTINGNUMBER.Get(context)
            If ISSPONSORINGINSTITUTION.Expression IsNot Nothing Then fd.ISSPONSORINGINSTITUTION = ISSPONSORINGINSTITUTION.Get(context)
            If ACCOUNTNAME.Expression IsNot Nothing Then fd.ACCOUNTNAME = ACCOUNTNAME.Get(context)
            If ACCOUNTNUMBER.Expression IsNot Nothing Then fd.ACCOUNTNUMBER = ACCOUNTNUMBER.Get(context)
            If USERNUMBER.Expression IsNot Nothing Then fd.USERNUMBER = USERNUMBER.Get(context)
            If ADDRESSBLOCK.Expression IsNot Nothing Then fd.ADDRESSBLOCK = ADDRESSBLOCK.Get(context)
            If CITY.Expression IsNot Nothing Then fd.CITY = CITY.Get(context)
            If STATEID.Expression IsNot Nothing Then fd.STATEID = STATEID.Get(context)
            If POSTCODE.Expression IsNot Nothing Then fd.POSTCODE = POSTCODE.Get(context)
            If COUNTRYID.Expression IsNot Nothing Then fd.COUNTRYID = COUNTRYID.Get(context)
            If PHONENUMBER.Expression IsNot Nothing Then fd.PHONENUMBER = PHONENUMBER.Get(context)
            If SORTCODE.Expression IsNot Nothing Then fd.SORTCODE = SORTCODE.Get(context)
            If CLIENTNAME.Expression IsNot Nothing Then fd.CLIENTNAME = CLIENTNAME.Get(context)
        End Sub

        ''' <summary>
        ''' Builds the form data through the web API client's LoadData, given only the provider; the
        ''' context and contextRecordId parameters are not used here.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As FinancialInstitutionAddFormData
            ' The Global-qualified name is needed because inside this class the bare name
            ' FinancialInstitutionAddForm resolves to this activity class, not to the client class
            ' of the same name that holds LoadData.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.FinancialInstitution.FinancialInstitutionAddForm.LoadData(provider)
        End Function
#End Region

    End Class

End Namespace
