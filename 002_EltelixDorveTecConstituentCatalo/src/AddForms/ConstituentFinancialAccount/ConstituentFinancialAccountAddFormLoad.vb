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
    ''' The add form load activity for the constituent account add form
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1001")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ConstituentFinancialAccountAddForm (Load)")> _
    <Designer(GetType(AddFormLoadDesigner))> _
    Public NotInheritable Class ConstituentFinancialAccountAddFormLoad
        Inherits AddFormLoad(Of ConstituentFinancialAccountAddFormData)

#Region "AddForm Overrides"

        ''' <summary>
        ''' Called to produce the form data for Load Adds.
        ''' </summary>
        ''' <param name="context"> The executing activity context. </param>
        ''' <param name="provider"> The DorveTecWebServiceProvider to use to execute any WebAPI calls </param>
        ''' <param name="contextRecordId"> The context record id </param>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As ConstituentFinancialAccountAddFormData
            ' Makes the same LoadData call with the same arguments as
            ' ConstituentFinancialAccountAddForm. A separate Load step and the combined activity
            ' therefore make the same request for the same id.
            Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentFinancialAccount.ConstituentFinancialAccountAddForm.LoadData(provider, contextRecordId)
        End Function

        ''' <summary> The name of the add dataform spec. </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                ' This class declares no input arguments and only loads. Its spec literals are
                ' kept identical to the AddForm and Save activities for this form.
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
                ' Matches the Constituent context in the other two activities, and goes with
                ' forwarding contextRecordId above.
                Return "Constituent"
            End Get
        End Property

#End Region

    End Class

End Namespace
