' Exposes the fundraiser constituency add form, which is tied to a constituent, as four workflow
' activities sharing one form data type. FundraiserConstituencyAddFormLoad gets form data from the
' web API client's LoadData using the provider and the context record id.
' FundraiserConstituencyAddFormAssignValues copies the DATEFROM and DATETO arguments onto a form
' data object, and FundraiserConstituencyAddFormSave adds only catalog metadata over its base
' class. FundraiserConstituencyAddForm does both the load and the assignment in a single activity.
' The three classes with catalog spec properties return identical strings.
#Region "Imports"
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.FundraiserConstituency
#End Region

Namespace AddForms.FundraiserConstituency

    ''' <summary>
    ''' Overrides only the catalog spec properties; everything it does at run time comes from
    ''' AddFormSave.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "FundraiserConstituencyAddForm (Save)"), _
     ComponentModel.Designer(GetType(AddFormSaveDesigner))> _
    Public NotInheritable Class FundraiserConstituencyAddFormSave
        Inherits AddFormSave(Of FundraiserConstituencyAddFormData)

#Region "Catalog-Item-Spec"
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Fundraiser Constituency Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used to add a fundraiser constituency to a constituent."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Fundraiser Constituency"
            End Get
        End Property

        ''' <summary>
        ''' Marks the form as added in the context of a constituent record; the Load class and the
        ''' combined class both pass their contextRecordId through to LoadData.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property
#End Region

    End Class

    ''' <summary>
    ''' Declares no arguments and overrides no value assignment, so the form data it returns is
    ''' exactly what LoadData produced.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), _
     ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "FundraiserConstituencyAddForm (Load)"), _
     ComponentModel.Designer(GetType(AddFormLoadDesigner))> _
    Public NotInheritable Class FundraiserConstituencyAddFormLoad
        Inherits AddFormLoad(Of FundraiserConstituencyAddFormData)

#Region "Catalog-Item-Spec"
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Fundraiser Constituency Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used to add a fundraiser constituency to a constituent."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Fundraiser Constituency"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property
#End Region

#Region "Form Data"
        ''' <summary>
        ''' Passes both the provider and contextRecordId to the client's LoadData. The
        ''' Global-qualified name keeps the bare name FundraiserConstituencyAddForm from resolving
        ''' to the activity class of that name declared later in this namespace.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As FundraiserConstituencyAddFormData
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.FundraiserConstituency.FundraiserConstituencyAddForm.LoadData(provider, contextRecordId)
        End Function
#End Region

    End Class

    ''' <summary>
    ''' Has no load override and no catalog spec properties; it works only on the form data instance
    ''' handed to AssignValuesToFormData.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "FundraiserConstituencyAddForm (Assign Values)")> _
    Public NotInheritable Class FundraiserConstituencyAddFormAssignValues
        Inherits FormDataAssignValues(Of FundraiserConstituencyAddFormData)

#Region "Arguments"
        ''' <summary>
        ''' Nullable, so a bound expression can set either date to Nothing.
        ''' </summary>
        Public Property DATEFROM As InArgument(Of DateTime?)
        Public Property DATETO As InArgument(Of DateTime?)
#End Region

#Region "Form Data"
        ''' <summary>
        ''' Each date is written only when its argument has an expression bound; if only DATEFROM is
        ''' bound, DATETO keeps whatever value fd already held.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As FundraiserConstituencyAddFormData)
            If DATEFROM.Expression IsNot Nothing Then fd.DATEFROM = DATEFROM.Get(context)
            If DATETO.Expression IsNot Nothing Then fd.DATETO = DATETO.Get(context)
        End Sub
#End Region

    End Class

    ''' <summary>
    ''' Repeats the load call of FundraiserConstituencyAddFormLoad and the two arguments and
    ''' assignments of FundraiserConstituencyAddFormAssignValues in one activity. Because this code
    ''' is duplicated, changing one copy without the others makes the activities behave differently.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     ComponentModel.Designer(GetType(AddFormDesigner)), _
     ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "FundraiserConstituencyAddForm")> _
    Public NotInheritable Class FundraiserConstituencyAddForm
        Inherits AddForm(Of FundraiserConstituencyAddFormData)

#Region "Arguments"
        Public Property DATEFROM As InArgument(Of DateTime?)
        Public Property DATETO As InArgument(Of DateTime?)
#End Region

#Region "Catalog-Item-Spec"
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Fundraiser Constituency Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used to add a fundraiser constituency to a constituent."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Fundraiser Constituency"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property
#End Region

#Region "Form Data"
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As FundraiserConstituencyAddFormData)
            If DATEFROM.Expression IsNot Nothing Then fd.DATEFROM = DATEFROM.Get(context)
            If DATETO.Expression IsNot Nothing Then fd.DATETO = DATETO.Get(context)
        End Sub

        ''' <summary>
        ''' This is the same call as in FundraiserConstituencyAddFormLoad, so both activities get
        ''' their form data the same way.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As FundraiserConstituencyAddFormData
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.FundraiserConstituency.FundraiserConstituencyAddForm.LoadData(provider, contextRecordId)
        End Function
#End Region

    End Class

End Namespace
