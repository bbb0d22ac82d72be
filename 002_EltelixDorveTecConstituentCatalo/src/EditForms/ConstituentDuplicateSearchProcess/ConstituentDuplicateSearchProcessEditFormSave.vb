' Save-side workflow activity for the constituent duplicate search process edit form. It overrides
' only the three catalog properties, so all of its saving behaviour comes from the EditFormSave
' base for this form data type. It adds no arguments and no methods. The strings it returns match
' those of the matching load activity word for word.
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports System.ComponentModel
Imports System.Activities

Namespace EditForms.ConstituentDuplicateSearchProcess

    ''' <summary>
    ''' The save designer and the save toolbox icon set this class apart from the load activity.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <Designer(GetType(EditFormSaveDesigner))> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
     "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
     "ConstituentDuplicateSearchProcessEditForm (Save)")> _
    Public NotInheritable Class ConstituentDuplicateSearchProcessEditFormSave
        Inherits EditFormSave(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchProcess.ConstituentDuplicateSearchProcessEditFormData)

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Duplicate Search Process Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Form for editing a constituent duplicate search parameter set."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent Duplicate Search Process"
            End Get
        End Property

    End Class

End Namespace
