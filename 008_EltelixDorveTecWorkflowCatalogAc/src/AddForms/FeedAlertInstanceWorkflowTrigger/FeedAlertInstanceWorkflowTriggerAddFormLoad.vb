' Exposes the load step of the feed alert instance workflow trigger add form as a workflow
' activity. The ExecuteDataFormLoad override calls the web API client's LoadData with the provider
' and returns the result unchanged as FeedAlertInstanceWorkflowTriggerAddFormData. The fixed
' CatalogSpec strings name the spec and agree with the matching Save activity.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.FeedAlertInstanceWorkflowTrigger

    ''' <summary>
    ''' The designer attribute selects the load designer, and the toolbox attribute gives the icon
    ''' resource name and caption; the icon resource is the same one the other Load activities here
    ''' use.
    ''' </summary>
    <DesignerAttribute(GetType(AddFormLoadDesigner))>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "FeedAlertInstanceWorkflowTriggerAddForm (Load)")>
    Public NotInheritable Class FeedAlertInstanceWorkflowTriggerAddFormLoad
        Inherits AddFormLoad(Of Eltelix.DorveTec.Workflow.Catalog.WebApiClient.AddForms.FeedAlertInstanceWorkflowTrigger.FeedAlertInstanceWorkflowTriggerAddFormData)

        ''' <summary>
        ''' The context and contextRecordId arguments go unused, so every call loads the same
        ''' blank-form data for whichever provider is passed.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As Eltelix.DorveTec.Workflow.Catalog.WebApiClient.AddForms.FeedAlertInstanceWorkflowTrigger.FeedAlertInstanceWorkflowTriggerAddFormData

            Dim formData = Eltelix.DorveTec.Workflow.Catalog.WebApiClient.AddForms.FeedAlertInstanceWorkflowTrigger.FeedAlertInstanceWorkflowTriggerAddForm.LoadData(provider)

            Return formData

        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Feed Alert Instance Workflow Trigger Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Used to define a work flow trigger based on a feed alert instance"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Feed Alert Instance Workflow Trigger"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                ' Empty, since this add form takes no context record and the load step ignores
                ' contextRecordId.
                Return ""
            End Get
        End Property

    End Class

End Namespace
