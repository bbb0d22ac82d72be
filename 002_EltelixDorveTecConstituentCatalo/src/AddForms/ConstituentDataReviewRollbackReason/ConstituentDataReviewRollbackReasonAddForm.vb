#Region "Imports"
Option Infer Off
Option Explicit On

Imports System
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentDataReviewRollbackReason
Imports Eltelix.DorveTec.WebAPI

#End Region

Namespace AddForms.ConstituentDataReviewRollbackReason
    ''' <summary>
    ''' The add form activity for the constituent data review rollback reason add form
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1001")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentDataReviewRollbackReasonAddForm")> _
    <System.ComponentModel.Designer(GetType(AddFormDesigner))> _
    Public NotInheritable Class ConstituentDataReviewRollbackReasonAddForm
        Inherits AddForm(Of ConstituentDataReviewRollbackReasonAddFormData)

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
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As ConstituentDataReviewRollbackReasonAddFormData)
            ' Only arguments bound in the designer have an Expression. An unbound CODE leaves
            ' whatever fd.CODE already holds. A bound one that evaluates to Nothing still
            ' overwrites it.
            If CODE.Expression IsNot Nothing Then fd.CODE = CODE.Get(context)
            ' DESCRIPTION follows the same rule: when unbound, the value already in fd is kept.
            If DESCRIPTION.Expression IsNot Nothing Then fd.DESCRIPTION = DESCRIPTION.Get(context)

        End Sub

        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As ConstituentDataReviewRollbackReasonAddFormData
            ' LoadData takes only the provider for this form. contextRecordId is part of the
            ' override signature but is not passed on, so it has no effect on what is loaded.
            Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentDataReviewRollbackReason.ConstituentDataReviewRollbackReasonAddForm.LoadData(provider)
        End Function

        ''' <summary>
        ''' The name of the add dataform spec.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                ' The spec name, description, record type and context record type are fixed
                ' literals. None of them depends on the context or the form data.
                Return "Constituent Data Review Rollback Reason Add Form"
            End Get
        End Property

        ''' <summary> The description of the dataform spec. </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Adds a new constituent data review rollback reason."
            End Get
        End Property

        ''' <summary> The record type for the dataform. </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent Data Review Rollback Reason"
            End Get
        End Property

        ''' <summary>
        ''' The context record type of the dataform.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                ' An empty literal rather than Nothing.
                Return ""
            End Get
        End Property

#End Region

    End Class

End Namespace
