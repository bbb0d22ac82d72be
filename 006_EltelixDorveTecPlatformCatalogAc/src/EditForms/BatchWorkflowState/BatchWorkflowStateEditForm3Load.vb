' Load-only activity for form 3: it forwards the provider and record id to the client-side form 3
' LoadData and returns that form data unchanged. It has no input arguments. Its catalog spec
' strings, including the note that names the replacement form, repeat those of the form 3 edit and
' save activities.
#Region " Imports "
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowState
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities
#End Region

Namespace EditForms.BatchWorkflowState
    ''' <summary>
    ''' The class is sealed and uses the load designer and the edit data form template toolbox icon.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), _
     Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute( _
        GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
        "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", _
        "BatchWorkflowStateEditForm3 (Load)"), _
     System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner))> _
    Public NotInheritable Class BatchWorkflowStateEditForm3Load
        Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoad(Of BatchWorkflowStateEditForm3Data)

        ''' <summary>
        ''' context is not read, and recordId is passed on with no local check for an empty string
        ''' or Nothing.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As BatchWorkflowStateEditForm3Data
            ' The name is qualified from Global because the bare name would bind to the form 3
            ' activity class in this namespace rather than to the client class that defines
            ' LoadData.
            Dim fd As BatchWorkflowStateEditForm3Data = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowState.BatchWorkflowStateEditForm3.LoadData(provider, recordId)
            Return fd
        End Function

#Region " Properties "

        ''' <summary>
        ''' Unique name for catalog spec.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Batch Workflow State Edit Form 3"
            End Get
        End Property

        ''' <summary>
        ''' Unique description for catalog spec.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Edit dataform template for editing a batch workflow state. Replaced by Batch Workflow Status Edit Form."
            End Get
        End Property

        ''' <summary>
        ''' Record type for the given spec.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Batch Workflow State"
            End Get
        End Property

#End Region

    End Class
End Namespace
