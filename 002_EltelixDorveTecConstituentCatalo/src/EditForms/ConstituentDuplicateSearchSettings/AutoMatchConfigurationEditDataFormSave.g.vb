Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchSettings
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.ConstituentDuplicateSearchSettings

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.ComponentModel.Designer(GetType(EditFormSaveDesigner))> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "AutoMatchConfigurationEditDataForm (Save)")> _
    Public NotInheritable Class AutoMatchConfigurationEditDataFormSave
        Inherits EditFormSave(Of AutoMatchConfigurationEditDataFormData)


        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Auto Match Configuration Edit Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used to edit auto match criteria"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Constituent Duplicate Search Settings"
            End Get
        End Property
    End Class
End Namespace
