' Provides the save step for the spouse constituency criteria form data. It overrides only the
' catalog spec strings, so any save behaviour comes from the inherited EditFormSave(Of T). The
' strings are identical to those of the combined form and the Load activity.
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.TopLevel
    <CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <Designer(GetType(EditFormSaveDesigner))> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituencyCriteriaSpouseEditDataForm (Save)")> _
    Public NotInheritable Class ConstituencyCriteriaSpouseEditDataFormSave
        Inherits EditFormSave(Of WebApiClient.EditForms.TopLevel.ConstituencyCriteriaSpouseEditDataFormData)

        ''' <summary>
        ''' Keep these three strings in step with the Load and combined form activities for the same
        ''' form.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituency Criteria Spouse Edit Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Allows users to edit the constituency criteria for spouses."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return ""
            End Get
        End Property

    End Class
End Namespace
