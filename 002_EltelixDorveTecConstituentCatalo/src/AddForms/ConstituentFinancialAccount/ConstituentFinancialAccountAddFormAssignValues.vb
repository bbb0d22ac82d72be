#Region "Imports"
Option Infer Off
Option Explicit On

Imports System
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentFinancialAccount

#End Region

Namespace AddForms.ConstituentFinancialAccount
    ''' <summary>
    ''' The assign values activity for the constituent account add form
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1001")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentFinancialAccountAddForm (Assign Values)")> _
    Public NotInheritable Class ConstituentFinancialAccountAddFormAssignValues
        Inherits FormDataAssignValues(Of ConstituentFinancialAccountAddFormData)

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
            ' Only arguments bound in the designer are copied, so unbound ones keep whatever fd
            ' already holds. FINANCIALINSTITUTIONID is Guid? on both sides, so a bound one that
            ' evaluates to Nothing clears the field.
            If FINANCIALINSTITUTIONID.Expression IsNot Nothing Then fd.FINANCIALINSTITUTIONID = FINANCIALINSTITUTIONID.Get(context)
            ' ACCOUNTNUMBER and ACCOUNTNAME are strings. A bound expression yielding Nothing or an
            ' empty string is written as is, and nothing is trimmed or checked here.
            If ACCOUNTNUMBER.Expression IsNot Nothing Then fd.ACCOUNTNUMBER = ACCOUNTNUMBER.Get(context)
            ' ACCOUNTTYPE and EFTSTATUSCODE are typed to the form data's own enums, so a bound
            ' value is copied without any conversion.
            If ACCOUNTTYPE.Expression IsNot Nothing Then fd.ACCOUNTTYPE = ACCOUNTTYPE.Get(context)
            If EFTSTATUSCODE.Expression IsNot Nothing Then fd.EFTSTATUSCODE = EFTSTATUSCODE.Get(context)
            If ACCOUNTNAME.Expression IsNot Nothing Then fd.ACCOUNTNAME = ACCOUNTNAME.Get(context)
        End Sub

#End Region

    End Class

End Namespace
