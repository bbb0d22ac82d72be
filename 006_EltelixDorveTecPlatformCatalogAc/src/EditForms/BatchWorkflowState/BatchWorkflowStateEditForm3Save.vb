' Declares the form 3 save activity, which adds to its base class only the three catalog spec
' strings it shares with the form 3 edit and load activities.
#Region " Imports "
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowState
#End Region

Namespace EditForms.BatchWorkflowState
    ''' <summary>
    ''' It uses the edit form save designer and the same save icon as the form 2 and status save
    ''' activities.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute( _
        GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
        "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
        "BatchWorkflowStateEditForm3 (Save)"), _
     System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))> _
    Public NotInheritable Class BatchWorkflowStateEditForm3Save
        Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSave(Of BatchWorkflowStateEditForm3Data)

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
                ' This text matches word for word the description in the form 3 edit and load
                ' classes. It names the status edit form, whose save activity sits alongside in
                ' this namespace.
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

    End Class
End Namespace
