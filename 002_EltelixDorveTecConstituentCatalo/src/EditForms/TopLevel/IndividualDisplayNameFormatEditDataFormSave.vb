Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.TopLevel
    ''' <summary>
    ''' Save step for the top-level individual name format. It declares no arguments and adds only
    ''' catalog details to the base save.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "IndividualDisplayNameFormatEditDataForm (Save)")> _
    <Designer(GetType(EditFormSaveDesigner))> _
    Public NotInheritable Class IndividualDisplayNameFormatEditDataFormSave
        Inherits EditFormSave(Of WebApiClient.EditForms.TopLevel.IndividualDisplayNameFormatEditDataFormData)

#Region " Catalog Spec Info "
        ''' <summary>
        ''' Each getter overrides a member declared by the base EditFormSave and returns a constant
        ''' literal, so every instance reports identical catalog details.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                ' The name text is fixed here, so any rename has to be made in this literal.
                Return "Individual Display Name Format Edit Data Form"
            End Get
        End Property

        ''' <summary>
        ''' Like the name, the description is a constant with no per-instance input.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Manage the system format for displaying individual names."
            End Get
        End Property

        ''' <summary>
        ''' Unlike the name and description, the record type override supplies no text at all.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return ""
            End Get
        End Property

#End Region
    End Class
End Namespace
