' Wraps the view form for a workflow instance tracking record as a workflow activity. The
' ViewFormLoad base supplies the activity context, a service provider and a record ID to
' ExecuteDataFormLoad. That method calls the WorkflowInstanceTrackingRecordViewForm client with
' the provider and ID and returns the loaded data object directly, without reading the context.
' The other members only return constant catalog name, description and record type strings.
#Region " Imports "

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Imports Eltelix.DorveTec.Workflow.Catalog.WebApiClient.ViewForms.WorkflowInstanceTrackingRecord

#End Region 'Common Usings

Namespace ViewForms.WorkflowInstanceTrackingRecord

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "WorkflowInstanceTrackingRecordViewForm (Load)")> _
  <System.ComponentModel.Designer(GetType(ViewFormLoadDesigner))> _
  Public NotInheritable Class WorkflowInstanceTrackingRecordViewFormLoad
        Inherits ViewFormLoad(Of WorkflowInstanceTrackingRecordViewFormData)

#Region " Method Overrides "

        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As WorkflowInstanceTrackingRecordViewFormData

            ' The client's result is returned as is, including Nothing if that is what the call
            ' yields, and errors from the call are not caught in this method.
            Dim result As WorkflowInstanceTrackingRecordViewFormData = WebApiClient.ViewForms.WorkflowInstanceTrackingRecord.WorkflowInstanceTrackingRecordViewForm.LoadData(provider, recordId)

            Return result

        End Function

#End Region 'Method Overrides

#Region " Properties "

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Workflow Instance Tracking Record View Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Used for viewing a given Workflow Instance Tracking Record"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Workflow Instance Tracking Record"
            End Get
        End Property

#End Region 'Properties

    End Class

End Namespace
