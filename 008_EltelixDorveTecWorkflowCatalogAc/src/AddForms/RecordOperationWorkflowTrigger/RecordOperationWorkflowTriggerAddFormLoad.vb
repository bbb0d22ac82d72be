' Turns the record operation workflow trigger add form's load step into a workflow activity. The
' ExecuteDataFormLoad override passes only the web service provider to
' RecordOperationWorkflowTriggerAddForm.LoadData and returns that data as is. The CatalogSpec
' properties return constant strings that describe the spec and are identical to those of the Save
' activity.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Namespace AddForms.RecordOperationWorkflowTrigger

    <DesignerAttribute(GetType(AddFormLoadDesigner))>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "RecordOperationWorkflowTriggerAddForm (Load)")>
    Public NotInheritable Class RecordOperationWorkflowTriggerAddFormLoad
        Inherits AddFormLoad(Of Eltelix.DorveTec.Workflow.Catalog.WebApiClient.AddForms.RecordOperationWorkflowTrigger.RecordOperationWorkflowTriggerAddFormData)

        ''' <summary>
        ''' The context and contextRecordId parameters exist for the override signature but are
        ''' ignored, so the load cannot be scoped to a record.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As Eltelix.DorveTec.Workflow.Catalog.WebApiClient.AddForms.RecordOperationWorkflowTrigger.RecordOperationWorkflowTriggerAddFormData

            ' Whatever LoadData returns or throws passes straight back to the caller, with no
            ' checks or defaults added here.
            Dim formData = Eltelix.DorveTec.Workflow.Catalog.WebApiClient.AddForms.RecordOperationWorkflowTrigger.RecordOperationWorkflowTriggerAddForm.LoadData(provider)

            Return formData

        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Record Operation Workflow Trigger Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Used to define a work flow trigger based on a record operation"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Record Operation Workflow Trigger"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                ' Empty context record type, consistent with the unused contextRecordId above.
                Return ""
            End Get
        End Property

    End Class

End Namespace
