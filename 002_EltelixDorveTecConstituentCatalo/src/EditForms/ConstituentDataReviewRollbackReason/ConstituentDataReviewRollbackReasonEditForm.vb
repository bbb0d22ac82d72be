' Wraps the constituent data review rollback reason edit form as a workflow activity with two
' string inputs. ExecuteDataFormLoad fetches the existing record's form data through the web API
' client, using the provider and the record id. AssignValuesToFormData copies onto that data
' object only the inputs that have an expression bound. The catalog properties return strings
' shared with the separate load and save activities for this form.
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports System.ComponentModel
Imports System.Activities

Namespace EditForms.ConstituentDataReviewRollbackReason

    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
     "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
     "ConstituentDataReviewRollbackReasonEditForm")> _
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <Designer(GetType(EditFormDesigner))> _
    Public NotInheritable Class ConstituentDataReviewRollbackReasonEditForm
        Inherits EditForm(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDataReviewRollbackReason.ConstituentDataReviewRollbackReasonEditFormData)

        Public Property CODE As InArgument(Of String)

        Public Property DESCRIPTION As InArgument(Of String)

        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDataReviewRollbackReason.ConstituentDataReviewRollbackReasonEditFormData)

            ' A field is written only when its argument has an expression. A bound expression that
            ' yields Nothing still overwrites the field. For example, binding DESCRIPTION alone
            ' replaces just the description and leaves CODE as it was in fd.
            If Me.CODE.Expression IsNot Nothing Then fd.CODE = Me.CODE.Get(context)
            If Me.DESCRIPTION.Expression IsNot Nothing Then fd.DESCRIPTION = Me.DESCRIPTION.Get(context)

        End Sub

        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDataReviewRollbackReason.ConstituentDataReviewRollbackReasonEditFormData

            ' Passes provider and recordId unchanged to the client's shared LoadData and returns
            ' its result as is.
            Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDataReviewRollbackReason.ConstituentDataReviewRollbackReasonEditForm.LoadData(provider, recordId)

        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Data Review Rollback Reason Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Edits an existing constituent data review rollback reason."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent Data Review Rollback Reason"
            End Get
        End Property

    End Class

End Namespace
