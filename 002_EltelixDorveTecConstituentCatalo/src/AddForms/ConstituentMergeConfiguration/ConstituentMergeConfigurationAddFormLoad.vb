' Load activity for the constituent merge configuration add form, together with its spec
' properties. Unlike the media link loaders, ExecuteDataFormLoad calls LoadData with the provider
' alone. As a result, contextRecordId is received but dropped, which is consistent with a context
' record type that is empty.
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.ConstituentMergeConfiguration
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ConstituentMergeConfigurationAddForm (Load)")> _
<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoadDesigner))> _
Public NotInheritable Class ConstituentMergeConfigurationAddFormLoad
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentMergeConfiguration.ConstituentMergeConfigurationAddFormData)

    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentMergeConfiguration.ConstituentMergeConfigurationAddFormData
        ' Only the provider is passed. Any contextRecordId supplied to the activity has no effect
        ' on the loaded form data, and the context argument is unused as well.
        Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentMergeConfiguration.ConstituentMergeConfigurationAddForm.LoadData(provider)
    End Function
    
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Constituent Merge Configuration Add Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This form is used to create a new configuration for the constituent merge process"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Constituent Merge Configuration"
        End Get
    End Property

    ''' <summary>
    ''' Returns an empty string rather than a record type, in line with the load call above that
    ''' takes no context record.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return ""
        End Get
    End Property

End Class
End Namespace
