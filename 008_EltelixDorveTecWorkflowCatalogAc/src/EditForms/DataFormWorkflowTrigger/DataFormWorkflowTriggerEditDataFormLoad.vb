' Exposes the load step of the Data Form Workflow Trigger edit form as a workflow activity. The
' EditFormLoad base calls ExecuteDataFormLoad with the activity context, a web service provider
' and a record ID, and this class only forwards the provider and ID to the client's static
' LoadData. The CatalogSpec texts match those of the combined form and Save activities, so all
' three describe the same form.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient
Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.EditForms.DataFormWorkflowTrigger
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities

Namespace EditForms.DataFormWorkflowTrigger
<ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "DataFormWorkflowTriggerEditDataForm (Load)")>                       _
<Designer(GetType(EditFormLoadDesigner))>        _
<GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>                                 _
Public NotInheritable Class DataFormWorkflowTriggerEditDataFormLoad
    Inherits EditFormLoad(Of DataFormWorkflowTriggerEditDataFormData)


    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As DataFormWorkflowTriggerEditDataFormData
        ' The Global-qualified name keeps the call on the client class, because an activity class
        ' named DataFormWorkflowTriggerEditDataForm also lives in this namespace and would
        ' otherwise win name lookup. The loaded data is returned unchanged.
        Dim returnValue As DataFormWorkflowTriggerEditDataFormData = Global.Eltelix.DorveTec.Workflow.Catalog.WebApiClient.EditForms.DataFormWorkflowTrigger.DataFormWorkflowTriggerEditDataForm.LoadData(provider, recordId)
        Return returnValue
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Data Form Workflow Trigger Edit Data Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Used to define a work flow trigger based on a data form instance"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            ' This identifies the kind of record the recordId argument must refer to.
            Return "Data Form Workflow Trigger"
        End Get
    End Property

End Class
End Namespace
