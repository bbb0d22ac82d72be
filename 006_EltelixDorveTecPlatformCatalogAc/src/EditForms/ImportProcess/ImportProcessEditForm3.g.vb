Namespace EditForms.ImportProcess

<Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
 "ImportProcessEditForm3 (Save)")>  _
<Global.System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))>  _
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
Public NotInheritable Class ImportProcessEditForm3Save
    Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSave(Of Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ImportProcess.ImportProcessEditForm3Data)
    
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Import Process Edit Form 3"
        End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Edits an import business process."
        End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Import Process"
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>  _
<Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", _
 "ImportProcessEditForm3 (Load)")>  _
<Global.System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner))>  _
Public NotInheritable Class ImportProcessEditForm3Load
    Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoad(Of Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ImportProcess.ImportProcessEditForm3Data)
    
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As Global.System.Activities.CodeActivityContext, ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ImportProcess.ImportProcessEditForm3Data
        Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ImportProcess.ImportProcessEditForm3.LoadData(provider, recordId)
    End Function
    
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Import Process Edit Form 3"
        End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Edits an import business process."
        End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Import Process"
        End Get
    End Property
End Class
End Namespace
