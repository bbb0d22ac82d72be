Namespace AddForms.ExportProcess

<System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.4.02.0")>  _
Partial Public NotInheritable Class ExportProcessFromAdHocQueryAddFormLoad
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessFromAdHocQueryAddFormData)
    
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessFromAdHocQueryAddFormData
        Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessFromAdHocQueryAddForm.LoadData(provider, contextRecordId)
    End Function
    
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>  _
Partial Public NotInheritable Class ExportProcessFromAdHocQueryAddFormSave
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSave(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessFromAdHocQueryAddFormData)
    
End Class

End Namespace
