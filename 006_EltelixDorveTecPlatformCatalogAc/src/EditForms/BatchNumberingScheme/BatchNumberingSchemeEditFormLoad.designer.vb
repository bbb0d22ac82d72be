Namespace EditForms.BatchNumberingScheme

''' <summary>
''' A class to represent the 'BatchNumberingSchemeEditForm (Load)' activity
''' for use in custom workflows.
''' </summary>
<Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(
    GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute),
    "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png",
    "BatchNumberingSchemeEditForm (Load)")>  _
<Global.System.ComponentModel.DesignerAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner))>  _
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>  _
Public NotInheritable Class BatchNumberingSchemeEditFormLoad
    Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoad(Of Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchNumberingScheme.BatchNumberingSchemeEditFormData)
    
    ''' <summary>
    ''' Overrides the base implementation of ExecuteDataFormLoad.
    ''' </summary>
    ''' <returns>The form data object corresponding to the record ID.</returns>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As Global.System.Activities.CodeActivityContext, ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchNumberingScheme.BatchNumberingSchemeEditFormData
        Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchNumberingScheme.BatchNumberingSchemeEditForm.LoadData(provider, recordId)
    End Function
    
    ''' <summary>
    ''' Gets the public activity name of this class.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Batch Numbering Scheme Edit Form"
        End Get
    End Property
    
    ''' <summary>
    ''' Gets the public description of this class.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Edit dataform template for editing a batch numbering scheme."
        End Get
    End Property
    
    ''' <summary>
    ''' Gets the public specification record type name of this class.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Batch Numbering Scheme"
        End Get
    End Property
    
End Class
End Namespace
