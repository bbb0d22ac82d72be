Imports System.Activities
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.Demographic

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), _
Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "EducationDemographicEditDataForm (Load)"), _
 System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner))> _
Public NotInheritable Class EducationDemographicEditDataFormLoad
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoad(Of Catalog.WebApiClient.EditForms.Demographic.EducationDemographicEditDataFormData)

    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As Catalog.WebApiClient.EditForms.Demographic.EducationDemographicEditDataFormData
        Dim f As Catalog.WebApiClient.EditForms.Demographic.EducationDemographicEditDataFormData = Catalog.WebApiClient.EditForms.Demographic.EducationDemographicEditDataForm.LoadData(provider, recordId)
        Return f
    End Function

#Region "Spec Properties"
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
