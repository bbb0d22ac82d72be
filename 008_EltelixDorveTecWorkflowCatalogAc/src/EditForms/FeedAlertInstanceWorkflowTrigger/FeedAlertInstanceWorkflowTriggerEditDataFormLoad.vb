' Exposes the load step of the Feed Alert Instance Workflow Trigger edit form as a workflow
' activity. The EditFormLoad base calls ExecuteDataFormLoad with the activity context, a web
' service provider and a record ID. This class passes the provider and ID to the client's static
' LoadData and returns what it gets back. The CatalogSpec texts match the Save activity for the
' same form.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient
Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.EditForms.FeedAlertInstanceWorkflowTrigger
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities

Namespace EditForms.FeedAlertInstanceWorkflowTrigger
<Designer(GetType(EditFormLoadDesigner))>             _
<ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "FeedAlertInstanceWorkflowTriggerEditDataForm (Load)")>                       _
<GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>                                              _
Public NotInheritable Class FeedAlertInstanceWorkflowTriggerEditDataFormLoad
    Inherits EditFormLoad(Of FeedAlertInstanceWorkflowTriggerEditDataFormData)


    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As FeedAlertInstanceWorkflowTriggerEditDataFormData
        ' Full Global qualification pins the call to the web API client's class, whatever names
        ' are declared in this project's namespaces. The result is returned without checks or
        ' changes.
        Dim returnValue As FeedAlertInstanceWorkflowTriggerEditDataFormData = Global.Eltelix.DorveTec.Workflow.Catalog.WebApiClient.EditForms.FeedAlertInstanceWorkflowTrigger.FeedAlertInstanceWorkflowTriggerEditDataForm.LoadData(provider, recordId)
        Return returnValue
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Feed Alert Instance Workflow Trigger Edit Data Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Used to define a work flow trigger based on a feed alert instance"
        End Get
    End Property

    ''' <summary>
    ''' This identifies the kind of record that recordId must refer to when loading.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Feed Alert Instance Workflow Trigger"
        End Get
    End Property

End Class
End Namespace
