' Loads ImportProcessConfigurationWarningViewDataFormData by calling
' ImportProcessConfigurationWarningViewDataForm.LoadData with the web service provider. Unlike the
' other loaders, its names carry "ViewDataForm". The class still follows the same pattern: one
' provider-only load override and three constant catalog strings, with an empty record type.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Config.Catalog

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.ViewForms.TopLevel

Namespace ViewForms.TopLevel

''' <summary>
''' The toolbox label keeps the full "ImportProcessConfigurationWarningViewDataForm (Load)" name,
''' matching the class name minus the Load suffix.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
<System.ComponentModel.Designer(GetType(ViewFormLoadDesigner))> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "ImportProcessConfigurationWarningViewDataForm (Load)")> _
Public NotInheritable Class ImportProcessConfigurationWarningViewDataFormLoad
    Inherits ViewFormLoad(Of ImportProcessConfigurationWarningViewDataFormData)  
    ''' <summary>
    ''' recordId is not handed to LoadData, so the data does not vary with it through this call.
    ''' LoadData's result is returned as is, and its exceptions propagate.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As ImportProcessConfigurationWarningViewDataFormData
        Dim formdata As ImportProcessConfigurationWarningViewDataFormData = Nothing
        formdata = ImportProcessConfigurationWarningViewDataForm.LoadData(provider)
        Return formdata
    End Function
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Import Process Configuration Warning View Data Form"
        End Get
	     
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Provides configuration instructions for import processes."
        End Get
	     
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return ""
        End Get
	     
    End Property
End Class
End Namespace
