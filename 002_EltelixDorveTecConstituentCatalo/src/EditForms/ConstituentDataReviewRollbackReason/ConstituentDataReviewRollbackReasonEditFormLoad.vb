' Load-only workflow activity for the constituent data review rollback reason edit form. It
' fetches the existing record's form data by record id through the same client LoadData call that
' the full edit form activity uses. It declares no inputs because it writes nothing. Its catalog
' properties return the same name, description and record type as the edit form and save
' activities.
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports System.ComponentModel
Imports System.Activities

Namespace EditForms.ConstituentDataReviewRollbackReason

    ''' <summary>
    ''' The load designer and the edit template toolbox icon set this class apart from the save
    ''' activity, which uses the save designer.
    ''' </summary>
    <Designer(GetType(EditFormLoadDesigner))> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
     "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", _
     "ConstituentDataReviewRollbackReasonEditForm (Load)")> _
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
    Public NotInheritable Class ConstituentDataReviewRollbackReasonEditFormLoad
        Inherits EditFormLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDataReviewRollbackReason.ConstituentDataReviewRollbackReasonEditFormData)

        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDataReviewRollbackReason.ConstituentDataReviewRollbackReasonEditFormData

            ' Forwards provider and recordId unchanged and returns the client's result as is.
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
