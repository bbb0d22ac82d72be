' Provides the save step for the constituent match settings form data. Only the catalog spec
' strings are overridden, so any save behaviour is inherited from EditFormSave(Of T). The strings
' match those of the combined form and the Load activity.
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.TopLevel
    <Designer(GetType(EditFormSaveDesigner))> _
    <CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentMatchPercentageConfigurationEditForm (Save)")> _
    Public NotInheritable Class ConstituentMatchPercentageConfigurationEditFormSave
        Inherits EditFormSave(Of WebApiClient.EditForms.TopLevel.ConstituentMatchPercentageConfigurationEditFormData)

        ''' <summary>
        ''' Keep these strings in step with the other constituent match settings activities.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Match Percentage Configuration Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Edit settings for matching duplicate records."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return ""
            End Get
        End Property

    End Class
End Namespace
