Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.EducationalHistory

Namespace EditForms.EducationalHistory

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
 Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "EducationalHistoryEditForm (Save)"), _
 System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))> _
Public NotInheritable Class EducationalHistoryEditFormSave
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSave(Of Catalog.WebApiClient.EditForms.EducationalHistory.EducationalHistoryEditFormData)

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
