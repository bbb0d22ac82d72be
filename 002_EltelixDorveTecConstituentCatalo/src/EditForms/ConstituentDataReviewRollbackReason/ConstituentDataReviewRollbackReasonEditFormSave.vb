' Save-side workflow activity for the constituent data review rollback reason edit form. It
' overrides only the three catalog properties, so its saving behaviour comes entirely from the
' EditFormSave base for this form data type. It declares no arguments or methods of its own. Its
' name, description and record type match the edit form and load activities for the same form word
' for word.
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports System.ComponentModel
Imports System.Activities

Namespace EditForms.ConstituentDataReviewRollbackReason

    ''' <summary>
    ''' The save designer and the save toolbox icon set this class apart from the load activity.
    ''' </summary>
    <Designer(GetType(EditFormSaveDesigner))> _
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
     "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
     "ConstituentDataReviewRollbackReasonEditForm (Save)")> _
    Public NotInheritable Class ConstituentDataReviewRollbackReasonEditFormSave
        Inherits EditFormSave(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDataReviewRollbackReason.ConstituentDataReviewRollbackReasonEditFormData)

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
