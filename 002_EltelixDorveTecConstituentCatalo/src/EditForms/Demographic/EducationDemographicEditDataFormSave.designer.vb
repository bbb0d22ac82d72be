Namespace EditForms.Demographic

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "EducationDemographicEditDataForm (Save)"), _
 System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))> _
Public NotInheritable Class EducationDemographicEditDataFormSave
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSave(Of Catalog.WebApiClient.EditForms.Demographic.EducationDemographicEditDataFormData)

#Region "Spec properties"

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Education Demographic Edit Data Form"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This form is used to edit individual demographic information. "
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Demographic"
        End Get
    End Property
#End Region


End Class

End Namespace
