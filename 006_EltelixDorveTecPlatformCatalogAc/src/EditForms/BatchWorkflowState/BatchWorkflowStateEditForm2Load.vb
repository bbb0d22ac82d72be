' Load-only activity for form 2: it passes the provider and record id to the client-side form 2
' LoadData and returns the form data it gets back. It has no input arguments to apply. Its catalog
' spec name, description and record type are the same strings the form 2 edit and save activities
' use.
#Region " Imports "
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowState
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities
#End Region

Namespace EditForms.BatchWorkflowState
	''' <summary>
	''' The activity appears in the toolbox under the (Load) display name and has the load designer
	''' attached.
	''' </summary>
	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), _
	 Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute( _
		GetType(ActivityToolboxInfoAttribute), _
		"Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", _
		"BatchWorkflowStateEditForm2 (Load)"), _
	 System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner))> _
	Public NotInheritable Class BatchWorkflowStateEditForm2Load
        Inherits EditFormLoad(Of BatchWorkflowStateEditForm2Data)

        ''' <summary>
        ''' The workflow context is ignored. recordId is passed on unchanged, with no check here for
        ''' an empty or missing id.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As BatchWorkflowStateEditForm2Data
            ' The Global prefix selects the client class, because the unqualified name would bind
            ' to the form 2 activity class in this namespace.
            Dim fd As BatchWorkflowStateEditForm2Data = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowState.BatchWorkflowStateEditForm2.LoadData(provider, recordId)
            Return fd
        End Function

#Region " Properties "

        ''' <summary>
        ''' Unique name for catalog spec.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Batch Workflow State Edit Form 2"
            End Get
        End Property

        ''' <summary>
        ''' Unique description for catalog spec.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Edit dataform template for editing a batch workflow state."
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
