' Wraps the data form workflow trigger add form's load step as a workflow activity.
' ExecuteDataFormLoad overrides the AddFormLoad hook and fetches the form's initial data through
' the web service provider, typed as DataFormWorkflowTriggerAddFormData. The CatalogSpec
' properties return fixed strings that match the companion Save activity word for word.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Namespace AddForms.DataFormWorkflowTrigger

    <DesignerAttribute(GetType(AddFormLoadDesigner))>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "DataFormWorkflowTriggerAddForm (Load)")>
    Public NotInheritable Class DataFormWorkflowTriggerAddFormLoad
        Inherits AddFormLoad(Of Eltelix.DorveTec.Workflow.Catalog.WebApiClient.AddForms.DataFormWorkflowTrigger.DataFormWorkflowTriggerAddFormData)

        ''' <summary>
        ''' The context and contextRecordId parameters are not read here, so the loaded data does
        ''' not depend on any record and only the provider matters.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As Eltelix.DorveTec.Workflow.Catalog.WebApiClient.AddForms.DataFormWorkflowTrigger.DataFormWorkflowTriggerAddFormData

            Dim formData = Eltelix.DorveTec.Workflow.Catalog.WebApiClient.AddForms.DataFormWorkflowTrigger.DataFormWorkflowTriggerAddForm.LoadData(provider)

            Return formData

        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Data Form Workflow Trigger Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Used to define a work flow trigger based on a data form instance"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Data Form Workflow Trigger"
            End Get
        End Property

        ''' <summary>
        ''' An empty string means no context record type is declared, which fits ExecuteDataFormLoad
        ''' ignoring contextRecordId.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ""
            End Get
        End Property

    End Class

End Namespace
