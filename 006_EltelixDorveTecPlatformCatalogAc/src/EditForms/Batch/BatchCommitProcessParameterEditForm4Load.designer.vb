Namespace EditForms.Batch
    
<Global.System.CodeDom.Compiler.GeneratedCode("SyneTro", "2010.4.02.0"), _
 Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "BatchCommitProcessParameterEditForm4 (Load)"), _
 Global.System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner))> _
Public NotInheritable Class BatchCommitProcessParameterEditForm4Load
    Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoad(Of Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch.BatchCommitProcessParameterEditForm4Data)
    
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As Global.System.Activities.CodeActivityContext, ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch.BatchCommitProcessParameterEditForm4Data
        Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch.BatchCommitProcessParameterEditForm4.LoadData(provider, recordId)
    End Function
    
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
