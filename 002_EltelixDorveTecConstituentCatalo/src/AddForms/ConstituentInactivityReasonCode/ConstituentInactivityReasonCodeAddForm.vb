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
    ''' The add form activity for the constituent inactivity reason code add form
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1001")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentInactivityReasonCodeAddForm")> _
    <Designer(GetType(AddFormDesigner))> _
    Public NotInheritable Class ConstituentInactivityReasonCodeAddForm
        Inherits AddForm(Of ConstituentInactivityReasonCodeAddFormData)

#Region "Input Parameters"
        ''' <summary> The code. </summary>
        Public Property CODE As InArgument(Of String)

        ''' <summary> The description. </summary>
        Public Property DESCRIPTION As InArgument(Of String)

#End Region

#Region "AddForm Overrides"
        ''' <summary>
        ''' Assign the formdata to the activity parameters
        ''' </summary>
        ''' <param name="context">The code activity context.</param>
        ''' <param name="fd">The form data.</param>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As ConstituentInactivityReasonCodeAddFormData)
            ' Unbound arguments leave fd as it is. Bound ones replace the field even when they
            ' evaluate to Nothing.
            If CODE.Expression IsNot Nothing Then fd.CODE = CODE.Get(context)
            ' Same two fields and the same rule as
            ' ConstituentInactivityReasonCodeAddFormAssignValues.
            If DESCRIPTION.Expression IsNot Nothing Then fd.DESCRIPTION = DESCRIPTION.Get(context)

        End Sub

        ''' <summary>
        ''' Called to produce the form data for Load Adds.
        ''' </summary>
        ''' <param name="context"> The executing activity context. </param>
        ''' <param name="provider"> The DorveTecWebServiceProvider to use to execute any WebAPI calls </param>
        ''' <param name="contextRecordId"> The context record id </param>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As ConstituentInactivityReasonCodeAddFormData
            ' LoadData takes no record id for this form. contextRecordId is part of the override
            ' signature and is dropped here, unlike the financial account form, which forwards it.
            Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentInactivityReasonCode.ConstituentInactivityReasonCodeAddForm.LoadData(provider)
        End Function

        ''' <summary> The name of the add dataform spec. </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                ' Identical to the literals in ConstituentInactivityReasonCodeAddFormLoad and
                ' ConstituentInactivityReasonCodeAddFormSave. Change all three classes together so
                ' the activities keep naming one spec.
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
                ' An empty literal, not Nothing, the same as in the Load and Save activities for
                ' this form.
                Return ""
            End Get
        End Property

#End Region

    End Class

End Namespace
