Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchSettings
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.ConstituentDuplicateSearchSettings
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
    <System.ComponentModel.Designer(GetType(EditFormLoadDesigner))> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "AutoMatchConfigurationEditDataForm (Load)")> _
    Public NotInheritable Class AutoMatchConfigurationEditDataFormLoad
        Inherits EditFormLoad(Of AutoMatchConfigurationEditDataFormData)

        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As AutoMatchConfigurationEditDataFormData
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentDuplicateSearchSettings.AutoMatchConfigurationEditDataForm.LoadData(provider, recordId)
        End Function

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
