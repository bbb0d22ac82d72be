Namespace EditForms.Batch

<Global.System.CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0"), _
 Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchCommitProcessParameterEditForm4 (Save)"), _
 Global.System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))> _
Public NotInheritable Class BatchCommitProcessParameterEditForm4Save
    Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSave(Of Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch.BatchCommitProcessParameterEditForm4Data)
    
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Batch Commit Process Parameter Edit Form 4"
        End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This form is for editing batch commit process parameters."
        End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Batch"
        End Get
    End Property
End Class
End Namespace
