Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.EducationalHistory

Namespace EditForms.EducationalHistory


<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), _
Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "EducationalHistoryEditForm (Load)"), _
 System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner))> _
Public NotInheritable Class EducationalHistoryEditFormLoad
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoad(Of Catalog.WebApiClient.EditForms.EducationalHistory.EducationalHistoryEditFormData)

    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As EducationalHistoryEditFormData
        Dim f As EducationalHistoryEditFormData = Catalog.WebApiClient.EditForms.EducationalHistory.EducationalHistoryEditForm.LoadData(provider, recordId)
        Return f
    End Function

#Region "Spec Properties"
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Educational History Edit Form"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This form is for editing educational history."
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Educational History"
        End Get
    End Property
#End Region
End Class

End Namespace
