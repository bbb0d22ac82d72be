' Load half of the business process job add form pair. ExecuteDataFormLoad hands both the provider
' and the context record id to LoadData, so the loaded form data can depend on the record the form
' is opened from. Its catalog spec strings are identical to those of
' BusinessProcessJobAddFormSave.
Option Explicit On
Option Strict On

Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.BusinessProcessJob

<GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
<Designer(GetType(AddFormLoadDesigner))> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "BusinessProcessJobAddForm (Load)")> _
Public NotInheritable Class BusinessProcessJobAddFormLoad
    Inherits AddFormLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcessJob.BusinessProcessJobAddFormData)

    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcessJob.BusinessProcessJobAddFormData
        ' Unlike the export form, which passes only the provider, this load forwards
        ' contextRecordId, so a different context record may produce different form data.
        Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BusinessProcessJob.BusinessProcessJobAddForm.LoadData(provider, contextRecordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Business Process Job Add Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Creates a SQL job for a business process using a given SSIS package."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Business Process Job"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            ' Because this matches the record type, the context id given to LoadData refers to a
            ' Business Process Job record.
            Return "Business Process Job"
        End Get
    End Property

End Class

End Namespace
