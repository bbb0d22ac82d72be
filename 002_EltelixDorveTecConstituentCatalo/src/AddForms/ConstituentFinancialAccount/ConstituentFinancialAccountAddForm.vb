#Region "Imports"
Option Infer Off
Option Explicit On

Imports System
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentFinancialAccount
Imports Eltelix.DorveTec.WebAPI

#End Region

Namespace AddForms.ConstituentFinancialAccount
    ''' <summary>
    ''' The add form activity for the constituent account add form
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1001")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentFinancialAccountAddForm")> _
    <Designer(GetType(AddFormDesigner))> _
    Public NotInheritable Class ConstituentFinancialAccountAddForm
        Inherits AddForm(Of ConstituentFinancialAccountAddFormData)

#Region "Input Parameters"
        ''' <summary>
        ''' The financial institution id
        ''' </summary>
        Public Property FINANCIALINSTITUTIONID As InArgument(Of System.Guid?)

        ''' <summary>
        ''' The account number.
        ''' </summary>
        Public Property ACCOUNTNUMBER As InArgument(Of String)

        ''' <summary>
        ''' The account type
        ''' </summary>
        Public Property ACCOUNTTYPE As InArgument(Of ConstituentFinancialAccountAddFormData.ACCOUNTTYPEVALUES)

        ''' <summary>
        ''' The EFT status code.
        ''' </summary>
        Public Property EFTSTATUSCODE As InArgument(Of ConstituentFinancialAccountAddFormData.EFTSTATUSCODEVALUES)

        ''' <summary>
        ''' The name of the account.
        ''' </summary>
        Public Property ACCOUNTNAME As InArgument(Of String)

#End Region

#Region "AddForm Overrides"
        ''' <summary>
        ''' Assign the formdata to the activity parameters
        ''' </summary>
        ''' <param name="context">The code activity context.</param>
        ''' <param name="fd">The form data.</param>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As ConstituentFinancialAccountAddFormData)
            ' Same binding rule as the Assign Values activity: unbound arguments leave fd alone. A
            ' bound FINANCIALINSTITUTIONID that evaluates to Nothing clears the field.
            If FINANCIALINSTITUTIONID.Expression IsNot Nothing Then fd.FINANCIALINSTITUTIONID = FINANCIALINSTITUTIONID.Get(context)
            ' Keep these five lines in step with ConstituentFinancialAccountAddFormAssignValues,
            ' which copies the same fields the same way.
            If ACCOUNTNUMBER.Expression IsNot Nothing Then fd.ACCOUNTNUMBER = ACCOUNTNUMBER.Get(context)
            If ACCOUNTTYPE.Expression IsNot Nothing Then fd.ACCOUNTTYPE = ACCOUNTTYPE.Get(context)
            If EFTSTATUSCODE.Expression IsNot Nothing Then fd.EFTSTATUSCODE = EFTSTATUSCODE.Get(context)
            If ACCOUNTNAME.Expression IsNot Nothing Then fd.ACCOUNTNAME = ACCOUNTNAME.Get(context)
        End Sub

        ''' <summary>
        ''' Called to produce the form data for Load Adds.
        ''' </summary>
        ''' <param name="context"> The executing activity context. </param>
        ''' <param name="provider"> The DorveTecWebServiceProvider to use to execute any WebAPI calls </param>
        ''' <param name="contextRecordId"> The context record id </param>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As ConstituentFinancialAccountAddFormData
            ' Unlike the reason code forms, this form forwards contextRecordId to LoadData along
            ' with the provider.
            Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentFinancialAccount.ConstituentFinancialAccountAddForm.LoadData(provider, contextRecordId)
        End Function

        ''' <summary> The name of the add dataform spec. </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                ' These four literals match ConstituentFinancialAccountAddFormLoad and
                ' ConstituentFinancialAccountAddFormSave word for word. Change them together or
                ' the three activities stop agreeing on the spec they name.
                Return "Constituent Financial Account Add Form"
            End Get
        End Property

        ''' <summary> The description of the dataform spec. </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This dataform template is used to add a constituent account."
            End Get
        End Property

        ''' <summary> The record type for the dataform. </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent Financial Account"
            End Get
        End Property

        ''' <summary> The context record type for the dataform. </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                ' Constituent goes with the LoadData call above, which is the one that forwards
                ' contextRecordId.
                Return "Constituent"
            End Get
        End Property

#End Region

    End Class

End Namespace
