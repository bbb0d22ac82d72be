Imports System.Activities
Imports System.ComponentModel
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.SmartQueryInstance


<[ActivityToolboxInfo](GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "SmartQueryInstanceEditDataForm (Load)")> _
<[Designer](GetType(EditFormLoadDesigner))> _
<[GeneratedCode]("SyneTro", "2010.4.02.0")> _
Public NotInheritable Class SmartQueryInstanceEditDataFormLoad
    Inherits EditFormLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.SmartQueryInstance.SmartQueryInstanceEditDataFormData)

    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.SmartQueryInstance.SmartQueryInstanceEditDataFormData
        Dim formData As Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.SmartQueryInstance.SmartQueryInstanceEditDataFormData = _
            Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.SmartQueryInstance.SmartQueryInstanceEditDataForm.LoadData(provider, recordId)
        Return formData
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Smart Query Instance Edit Data Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Data form for editing an existing smart query instance."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Smart Query Instance"
        End Get
    End Property

End Class

<[ActivityToolboxInfo](GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "SmartQueryInstanceEditDataForm (Save)")> _
<[Designer](GetType(EditFormSaveDesigner))> _
<[GeneratedCode]("SyneTro", "2010.7.1.0")> _
Public NotInheritable Class SmartQueryInstanceEditDataFormSave
    Inherits EditFormSave(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.SmartQueryInstance.SmartQueryInstanceEditDataFormData)

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Smart Query Instance Edit Data Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Data form for editing an existing smart query instance."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Smart Query Instance"
        End Get
    End Property

End Class

End Namespace
