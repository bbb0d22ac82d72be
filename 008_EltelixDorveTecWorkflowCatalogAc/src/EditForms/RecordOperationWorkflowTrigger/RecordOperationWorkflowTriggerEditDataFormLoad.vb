' Wraps only the load step of the record operation workflow trigger edit form as a workflow
' activity on the EditFormLoad base, typed on the same form data class. It declares no input
' arguments. It needs only the provider and record id given to ExecuteDataFormLoad, plus the three
' catalog spec strings.
Option Explicit On
Option Strict On
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.EditForms.RecordOperationWorkflowTrigger
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.RecordOperationWorkflowTrigger

    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "RecordOperationWorkflowTriggerEditDataForm (Load)")>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.4.02.0")>
    <Designer(GetType(EditFormLoadDesigner))>
    Public NotInheritable Class RecordOperationWorkflowTriggerEditDataFormLoad
        Inherits EditFormLoad(Of RecordOperationWorkflowTriggerEditDataFormData)
        ''' <summary>
        ''' The result is whatever form data the web API client's LoadData returns for recordId.
        ''' Global makes the lookup start at the root namespace, so the name can't land on the edit
        ''' form activity declared in this namespace.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As RecordOperationWorkflowTriggerEditDataFormData
            Return Global.Eltelix.DorveTec.Workflow.Catalog.WebApiClient.EditForms.RecordOperationWorkflowTrigger.RecordOperationWorkflowTriggerEditDataForm.LoadData(provider, recordId)
        End Function
        
        ''' <summary>
        ''' Name of the corresponding catalog spec's name.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                ' The spec name, description and record type match the edit form and save
                ' activities for this record type word for word.
                Return "Record Operation Workflow Trigger Edit Data Form"
            End Get
        End Property

        ''' <summary>
        ''' Description of the corresponding catalog spec.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Used to define a work flow trigger based on a record operation"
            End Get
        End Property

        ''' <summary>
        ''' Data record type of the corresponding catalog spec.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Record Operation Workflow Trigger"
            End Get
        End Property
    End Class
End Namespace
