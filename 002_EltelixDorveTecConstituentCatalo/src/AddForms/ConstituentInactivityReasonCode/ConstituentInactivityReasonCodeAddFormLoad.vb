#Region "Imports"
Option Infer Off
Option Explicit On

Imports System
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInactivityReasonCode
Imports Eltelix.DorveTec.WebAPI

#End Region

Namespace AddForms.ConstituentInactivityReasonCode
    ''' <summary>
    ''' The add form load activity for the constituent inactivity reason code add form
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1001")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ConstituentInactivityReasonCodeAddForm (Load)")> _
    <Designer(GetType(AddFormLoadDesigner))> _
    Public NotInheritable Class ConstituentInactivityReasonCodeAddFormLoad
        Inherits AddFormLoad(Of ConstituentInactivityReasonCodeAddFormData)

#Region "AddForm Overrides"

        ''' <summary>
        ''' Called to produce the form data for Load Adds.
        ''' </summary>
        ''' <param name="context"> The executing activity context. </param>
        ''' <param name="provider"> The DorveTecWebServiceProvider to use to execute any WebAPI calls </param>
        ''' <param name="contextRecordId"> The context record id </param>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As ConstituentInactivityReasonCodeAddFormData
            ' Same call as ConstituentInactivityReasonCodeAddForm makes. Only the provider is
            ' passed, so the contextRecordId given to this override has no effect on what is
            ' loaded.
            Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInactivityReasonCode.ConstituentInactivityReasonCodeAddForm.LoadData(provider)
        End Function

        ''' <summary> The name of the add dataform spec. </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                ' This class declares no input arguments and only loads. Its four spec literals
                ' are kept identical to the AddForm and Save activities for this form.
                Return "Constituent Inactivity Reason Code Add Form"
            End Get
        End Property

        ''' <summary> The description of the dataform spec. </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Adds a new constituent inactivity reason code."
            End Get
        End Property

        ''' <summary> The record type for the dataform. </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent Inactivity Reason Code"
            End Get
        End Property

        ''' <summary> The context record type for the dataform. </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                ' An empty literal rather than Nothing, matching the other two activities for this
                ' form.
                Return ""
            End Get
        End Property

#End Region

    End Class

End Namespace
