' Splits the financial institution add form into three workflow activities that share
' FinancialInstitutionAddFormData. A load activity fetches the form's default data from the web
' API client, and an assign-values activity copies bound input arguments into a form data object.
' A save activity adds only catalog metadata to its AddFormSave base. The save and load classes
' report the same catalog name, description and record type, and both give an empty context record
' type. Each class carries its own toolbox label, and the save and load classes each name their
' own designer.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.FinancialInstitution

Namespace AddForms.FinancialInstitution
    ''' <summary>
    ''' Adds no members beyond the catalog metadata; everything else comes from AddFormSave(Of
    ''' FinancialInstitutionAddFormData).
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
    "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
    "FinancialInstitutionAddForm (Save)"), _
    System.ComponentModel.Designer(GetType(AddFormSaveDesigner))> _
    Public NotInheritable Class FinancialInstitutionAddFormSave
        Inherits AddFormSave(Of FinancialInstitutionAddFormData)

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

        ''' <summary>
        ''' An empty string rather than a record type marks the form as having no context record,
        ''' matching the load call that passes none.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
    End Class

    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "FinancialInstitutionAddForm (Load)"), _
    System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0"), _
    System.ComponentModel.Designer(GetType(AddFormLoadDesigner))> _
    Public NotInheritable Class FinancialInstitutionAddFormLoad
        Inherits AddFormLoad(Of FinancialInstitutionAddFormData)

        ''' <summary>
        ''' contextRecordId and context are received but not used: LoadData is called with the
        ''' provider alone, so the loaded defaults do not depend on any parent record.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As FinancialInstitutionAddFormData

            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.FinancialInstitution.FinancialInstitutionAddForm.LoadData(provider)

        End Function

        ''' <summary>
        ''' These strings repeat those of FinancialInstitutionAddFormSave, so the load and save
        ''' activities name the same catalog form.
        ''' </summary>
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
                Return ""
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
    "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
    "FinancialInstitutionAddForm (Assign Values)")> _
    Public NotInheritable Class FinancialInstitutionAddFormAssignValues
        Inherits FormDataAssignValues(Of FinancialInstitutionAddFormData)

        ''' <summary>
        ''' Optional inputs for each form field; only arguments given an expression in the workflow
        ''' are copied, and the Guid? and Boolean? ones may carry Nothing to clear a field.
        ''' </summary>
        Public Property FINANCIALINSTITUTION As InArgument(Of String)

        Public Property BRANCHNAME As InArgument(Of String)

        Public Property ROUTINGNUMBER As InArgument(Of String)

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

        ''' <summary>
        ''' Overwrites a field of fd only when its argument is bound, so a workflow that binds just
        ''' ACCOUNTNAME and ACCOUNTNUMBER leaves the other thirteen fields as fd held them. A bound
        ''' string argument that evaluates to Nothing writes Nothing into its field.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As FinancialInstitutionAddFormData)
            If (FINANCIALINSTITUTION.Expression IsNot Nothing) Then fd.FINANCIALINSTITUTION = FINANCIALINSTITUTION.Get(context)
            If (BRANCHNAME.Expression IsNot Nothing) Then fd.BRANCHNAME = BRANCHNAME.Get(context)
            If (ROUTINGNUMBER.Expression IsNot Nothing) Then fd.ROUTINGNUMBER = ROUTINGNUMBER.Get(context)
            If (ISSPONSORINGINSTITUTION.Expression IsNot Nothing) Then fd.ISSPONSORINGINSTITUTION = ISSPONSORINGINSTITUTION.Get(context)
            If (ACCOUNTNAME.Expression IsNot Nothing) Then fd.ACCOUNTNAME = ACCOUNTNAME.Get(context)
            If (ACCOUNTNUMBER.Expression IsNot Nothing) Then fd.ACCOUNTNUMBER = ACCOUNTNUMBER.Get(context)
            If (USERNUMBER.Expression IsNot Nothing) Then fd.USERNUMBER = USERNUMBER.Get(context)
            If (ADDRESSBLOCK.Expression IsNot Nothing) Then fd.ADDRESSBLOCK = ADDRESSBLOCK.Get(context)
            If (CITY.Expression IsNot Nothing) Then fd.CITY = CITY.Get(context)
            ' STATEID and COUNTRYID are copied independently; nothing here checks that the state
            ' belongs to the country.
            If (STATEID.Expression IsNot Nothing) Then fd.STATEID = STATEID.Get(context)
            If (POSTCODE.Expression IsNot Nothing) Then fd.POSTCODE = POSTCODE.Get(context)
            If (COUNTRYID.Expression IsNot Nothing) Then fd.COUNTRYID = COUNTRYID.Get(context)
            If (PHONENUMBER.Expression IsNot Nothing) Then fd.PHONENUMBER = PHONENUMBER.Get(context)
            If (SORTCODE.Expression IsNot Nothing) Then fd.SORTCODE = SORTCODE.Get(context)
            If (CLIENTNAME.Expression IsNot Nothing) Then fd.CLIENTNAME = CLIENTNAME.Get(context)
        End Sub
    End Class
End Namespace
