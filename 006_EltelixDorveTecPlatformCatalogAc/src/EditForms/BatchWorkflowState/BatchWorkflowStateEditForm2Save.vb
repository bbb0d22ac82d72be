' Declares the save activity for the form 2 data type. Beyond its base class, it adds only the
' catalog spec name, description and record type, which match the form 2 edit and load activities.
#Region " Imports "
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowState
#End Region

Namespace EditForms.BatchWorkflowState
	''' <summary>
	''' The base class and attribute types are written from Global, so the only import needed is the
	''' web API client namespace that holds the data class.
	''' </summary>
	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	 Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute( _
		GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
		"Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
		"BatchWorkflowStateEditForm2 (Save)"), _
	 System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))> _
	Public NotInheritable Class BatchWorkflowStateEditForm2Save
        Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSave(Of BatchWorkflowStateEditForm2Data)

        ''' <summary>
        ''' Unique name for catalog spec.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                ' This name differs from the form 3 save spec name only in its final digit, and
                ' the record type below is the same as that class's.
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

    End Class
End Namespace
