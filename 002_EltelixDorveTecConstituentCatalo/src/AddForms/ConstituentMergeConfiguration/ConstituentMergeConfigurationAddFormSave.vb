' Save activity for the constituent merge configuration add form. Apart from the form data type it
' binds to AddFormSave, it only supplies the four spec strings, which repeat those of the matching
' Load activity.
Namespace AddForms.ConstituentMergeConfiguration
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentMergeConfigurationAddForm (Save)")> _
<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSaveDesigner))> _
Public NotInheritable Class ConstituentMergeConfigurationAddFormSave
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSave(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentMergeConfiguration.ConstituentMergeConfigurationAddFormData)

    ''' <summary>
    ''' Keep these values identical to ConstituentMergeConfigurationAddFormLoad, including the empty
    ''' context record type, since both classes describe the same form.
    ''' </summary>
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

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return ""
        End Get
    End Property

End Class
End Namespace
