Namespace AddForms.ExportProcess

<System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Globalization", "CA1303:SpecifyMessageLiteralsParameterAtCallSites", MessageId:="Eltelix.DorveTec.Workflow.FormActivityUtility.ProcessCollection(System.Activities.CodeActivityContext!System.Runtime.CompilerServices.IsConst,Eltelix.DorveTec.Workflow.FormDataCollection`1<?>!System.Runtime.CompilerServices.IsConst,System.String!System.Runtime.CompilerServices.IsConst)")>  _
<System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>  _
Partial Public NotInheritable Class ExportProcessAddFormAssignValues
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessAddFormData)
    
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessAddFormData)
        If (Not (Me.ADHOCQUERYID.Expression) Is Nothing) Then
            fd.ADHOCQUERYID = Me.ADHOCQUERYID.Get(context)
        End If
        If (Not (Me.SMARTQUERYINSTANCEID.Expression) Is Nothing) Then
            fd.SMARTQUERYINSTANCEID = Me.SMARTQUERYINSTANCEID.Get(context)
        End If
        If (Not (Me.NAME.Expression) Is Nothing) Then
            fd.NAME = Me.NAME.Get(context)
        End If
        If (Not (Me.DESCRIPTION.Expression) Is Nothing) Then
            fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
        End If
    End Sub
    
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>  _
Partial Public NotInheritable Class ExportProcessAddForm
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddForm(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessAddFormData)
    
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessAddFormData)
        If (Not (Me.ADHOCQUERYID.Expression) Is Nothing) Then
            fd.ADHOCQUERYID = Me.ADHOCQUERYID.Get(context)
        End If
        If (Not (Me.SMARTQUERYINSTANCEID.Expression) Is Nothing) Then
            fd.SMARTQUERYINSTANCEID = Me.SMARTQUERYINSTANCEID.Get(context)
        End If
        If (Not (Me.NAME.Expression) Is Nothing) Then
            fd.NAME = Me.NAME.Get(context)
        End If
        If (Not (Me.DESCRIPTION.Expression) Is Nothing) Then
            fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
        End If
    End Sub
    
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessAddFormData
        Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessAddForm.LoadData(provider)
    End Function
    
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>  _
Partial Public NotInheritable Class ExportProcessAddForm2Save
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSave(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessAddForm2Data)
    
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.4.02.0")>  _
Partial Public NotInheritable Class ExportProcessAddForm2Load
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessAddForm2Data)
    
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessAddForm2Data
        Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessAddForm2.LoadData(provider)
    End Function
    
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>  _
Partial Public NotInheritable Class ExportProcessAddForm2AssignValues
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessAddForm2Data)
    
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessAddForm2Data)
        If (Not (Me.ADHOCQUERYID.Expression) Is Nothing) Then
            fd.ADHOCQUERYID = Me.ADHOCQUERYID.Get(context)
        End If
        If (Not (Me.SMARTQUERYINSTANCEID.Expression) Is Nothing) Then
            fd.SMARTQUERYINSTANCEID = Me.SMARTQUERYINSTANCEID.Get(context)
        End If
        If (Not (Me.NAME.Expression) Is Nothing) Then
            fd.NAME = Me.NAME.Get(context)
        End If
        If (Not (Me.DESCRIPTION.Expression) Is Nothing) Then
            fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
        End If
        If (Not (Me.SELECTIONID.Expression) Is Nothing) Then
            fd.SELECTIONID = Me.SELECTIONID.Get(context)
        End If
        If (Not (Me.EXPORTDEFINITIONID.Expression) Is Nothing) Then
            fd.EXPORTDEFINITIONID = Me.EXPORTDEFINITIONID.Get(context)
        End If
        If (Not (Me.SITEID.Expression) Is Nothing) Then
            fd.SITEID = Me.SITEID.Get(context)
        End If
    End Sub
    
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>  _
Partial Public NotInheritable Class ExportProcessAddForm2
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddForm(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessAddForm2Data)
    
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessAddForm2Data)
        If (Not (Me.ADHOCQUERYID.Expression) Is Nothing) Then
            fd.ADHOCQUERYID = Me.ADHOCQUERYID.Get(context)
        End If
        If (Not (Me.SMARTQUERYINSTANCEID.Expression) Is Nothing) Then
            fd.SMARTQUERYINSTANCEID = Me.SMARTQUERYINSTANCEID.Get(context)
        End If
        If (Not (Me.NAME.Expression) Is Nothing) Then
            fd.NAME = Me.NAME.Get(context)
        End If
        If (Not (Me.DESCRIPTION.Expression) Is Nothing) Then
            fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
        End If
        If (Not (Me.SELECTIONID.Expression) Is Nothing) Then
            fd.SELECTIONID = Me.SELECTIONID.Get(context)
        End If
        If (Not (Me.EXPORTDEFINITIONID.Expression) Is Nothing) Then
            fd.EXPORTDEFINITIONID = Me.EXPORTDEFINITIONID.Get(context)
        End If
        If (Not (Me.SITEID.Expression) Is Nothing) Then
            fd.SITEID = Me.SITEID.Get(context)
        End If
    End Sub
    
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessAddForm2Data
        Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.ExportProcess.ExportProcessAddForm2.LoadData(provider)
    End Function
    
End Class

End Namespace
