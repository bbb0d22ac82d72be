' Defines a workflow activity that loads the Batch Template Edit Form data for one record through
' the Web API client and reports which catalog spec it belongs to. ExecuteDataFormLoad overrides
' the EditFormLoad hook, handing the provider and record ID straight to the client's LoadData and
' returning its result unchanged. The three catalog spec properties return fixed strings that
' identify the spec, the Batch Instance record type, and its purpose.
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports wa = Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchInstance

Namespace EditForms.BatchInstance
''' <summary>
''' Calls the Web API GetData to load the BatchTemplateEditForm data form template.
''' </summary>
<Designer(GetType(EditFormLoadDesigner))> _
<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "BatchTemplateEditForm (Load)")> _
Public NotInheritable Class BatchTemplateEditFormLoad
    Inherits EditFormLoad(Of wa.BatchTemplateEditFormData)
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As wa.BatchTemplateEditFormData
        ' The record ID is passed through as a string with no parsing or check here, so a bad ID
        ' only shows up in the client call.
        Return wa.BatchTemplateEditForm.LoadData(provider, recordId)
    End Function
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Batch Template Edit Form"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Edit dataform design for adding Batch Instances"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Batch Instance"
        End Get
    End Property
End Class
End Namespace
